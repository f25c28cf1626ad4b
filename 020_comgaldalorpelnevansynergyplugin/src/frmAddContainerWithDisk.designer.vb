Partial Class frmAddContainerWithDisk
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddContainerWithDisk))
        Dim NumericIndicator20 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
        Dim InputValue13 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim LinearGauge10 As Dundas.Gauges.WinControl.LinearGauge = New Dundas.Gauges.WinControl.LinearGauge
        Dim LinearPointer10 As Dundas.Gauges.WinControl.LinearPointer = New Dundas.Gauges.WinControl.LinearPointer
        Dim LinearScale10 As Dundas.Gauges.WinControl.LinearScale = New Dundas.Gauges.WinControl.LinearScale
        Dim InputValue14 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim NumericIndicator21 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
        Dim InputValue15 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim CircularGauge12 As Dundas.Gauges.WinControl.CircularGauge = New Dundas.Gauges.WinControl.CircularGauge
        Dim Knob13 As Dundas.Gauges.WinControl.Knob = New Dundas.Gauges.WinControl.Knob
        Dim CircularRange71 As Dundas.Gauges.WinControl.CircularRange = New Dundas.Gauges.WinControl.CircularRange
        Dim CircularRange72 As Dundas.Gauges.WinControl.CircularRange = New Dundas.Gauges.WinControl.CircularRange
        Dim CircularScale12 As Dundas.Gauges.WinControl.CircularScale = New Dundas.Gauges.WinControl.CircularScale
        Dim GaugeLabel1 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel
        Dim InputValue16 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim LinearGauge11 As Dundas.Gauges.WinControl.LinearGauge = New Dundas.Gauges.WinControl.LinearGauge
        Dim LinearPointer11 As Dundas.Gauges.WinControl.LinearPointer = New Dundas.Gauges.WinControl.LinearPointer
        Dim LinearScale11 As Dundas.Gauges.WinControl.LinearScale = New Dundas.Gauges.WinControl.LinearScale
        Dim InputValue17 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim NumericIndicator25 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
        Dim InputValue18 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim NumericIndicator24 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
        Dim InputValue19 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim NumericIndicator26 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
        Dim InputValue20 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim NumericIndicator27 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
        Dim InputValue21 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim NumericIndicator28 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
        Dim InputValue22 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim NumericIndicator29 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
        Dim InputValue23 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim NumericIndicator31 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
        Dim InputValue27 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim CircularGauge13 As Dundas.Gauges.WinControl.CircularGauge = New Dundas.Gauges.WinControl.CircularGauge
        Dim CircularPointer12 As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer
        Dim CircularRange73 As Dundas.Gauges.WinControl.CircularRange = New Dundas.Gauges.WinControl.CircularRange
        Dim CircularScale13 As Dundas.Gauges.WinControl.CircularScale = New Dundas.Gauges.WinControl.CircularScale
        Dim InputValue24 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim NumericIndicator33 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
        Dim InputValue25 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim LinearGauge12 As Dundas.Gauges.WinControl.LinearGauge = New Dundas.Gauges.WinControl.LinearGauge
        Dim LinearPointer12 As Dundas.Gauges.WinControl.LinearPointer = New Dundas.Gauges.WinControl.LinearPointer
        Dim LinearScale12 As Dundas.Gauges.WinControl.LinearScale = New Dundas.Gauges.WinControl.LinearScale
        Dim InputValue26 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Me.btOK = New System.Windows.Forms.Button
        Me.btCancel = New System.Windows.Forms.Button
        Me.gbContainer = New System.Windows.Forms.GroupBox
        Me.pbContainerNameHelp1 = New System.Windows.Forms.PictureBox
        Me.pbNameWarning = New System.Windows.Forms.PictureBox
        Me.lbContainerName = New System.Windows.Forms.Label
        Me.lbParentContainer = New System.Windows.Forms.Label
        Me.cbParentContainer = New System.Windows.Forms.ComboBox
        Me.tbContainerName = New System.Windows.Forms.TextBox
        Me.lblCurrentPlatformFilter = New System.Windows.Forms.Label
        Me.lblContainerTypeFilter = New System.Windows.Forms.Label
        Me.lblModeFilter = New System.Windows.Forms.Label
        Me.pbMixedCapacityWarning = New System.Windows.Forms.PictureBox
        Me.gbAllocatedDisk = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lbAllocatedDisk = New System.Windows.Forms.ListBox
        Me.gbAvailableDisk = New System.Windows.Forms.GroupBox
        Me.lblAvailableDisk = New System.Windows.Forms.Label
        Me.lbAvailableDisk = New System.Windows.Forms.ListBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.gbDiskQuantity = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblMaxSpindles = New System.Windows.Forms.Label
        Me.gcDiskQuantity = New Dundas.Gauges.WinControl.GaugeContainer
        Me.clMaximizeDiskQuantity = New ICreate.Controls.Bars.CommandLink
        Me.clResetDiskQuantity = New ICreate.Controls.Bars.CommandLink
        Me.lblCurrentSpindles = New System.Windows.Forms.Label
        Me.gcLinearDiskQuantity = New Dundas.Gauges.WinControl.GaugeContainer
        Me.clDiskQuantityDown = New ICreate.Controls.Bars.CommandLink
        Me.clDiskQuantityUp = New ICreate.Controls.Bars.CommandLink
        Me.lblUnAllocate = New System.Windows.Forms.Label
        Me.lblAllocate = New System.Windows.Forms.Label
        Me.clUnAllocate = New ICreate.Controls.Bars.CommandLink
        Me.clAllocate = New ICreate.Controls.Bars.CommandLink
        Me.lblVendorFilter = New System.Windows.Forms.Label
        Me.gbContainerAttributes = New System.Windows.Forms.GroupBox
        Me.cbRoot = New System.Windows.Forms.CheckBox
        Me.gbOperationalConfigurationSelections = New System.Windows.Forms.GroupBox
        Me.gbPctSnapShotReserve = New System.Windows.Forms.GroupBox
        Me.clDefaultSnapshotReserve = New ICreate.Controls.Bars.CommandLink
        Me.lblPctSnapShotReserveSymbol = New System.Windows.Forms.Label
        Me.gcPctSnapShotReserve = New Dundas.Gauges.WinControl.GaugeContainer
        Me.gcKnobPctSnapShotReserve = New Dundas.Gauges.WinControl.GaugeContainer
        Me.gbDrivesPerRAIDGroup = New System.Windows.Forms.GroupBox
        Me.clDrivesPerRAIDGroupDown = New ICreate.Controls.Bars.CommandLink
        Me.clDrivesPerRAIDGroupUP = New ICreate.Controls.Bars.CommandLink
        Me.gcLinearDrivesPerRAIDGroup = New Dundas.Gauges.WinControl.GaugeContainer
        Me.gcDrivesPerRAIDGroup = New Dundas.Gauges.WinControl.GaugeContainer
        Me.lblPctFSReserve = New System.Windows.Forms.Label
        Me.gcPctFSReserve = New Dundas.Gauges.WinControl.GaugeContainer
        Me.lblPctFSReserveSymbol = New System.Windows.Forms.Label
        Me.lblRAIDType = New System.Windows.Forms.Label
        Me.cbRAIDType = New System.Windows.Forms.ComboBox
        Me.gbDriveAllocations = New System.Windows.Forms.GroupBox
        Me.pbLowDriveQuantityWarning = New System.Windows.Forms.PictureBox
        Me.gcTotalDataDrives = New Dundas.Gauges.WinControl.GaugeContainer
        Me.lblTotalDataDrives = New System.Windows.Forms.Label
        Me.gcTotalDrives = New Dundas.Gauges.WinControl.GaugeContainer
        Me.lblTotalDrives = New System.Windows.Forms.Label
        Me.gcTotalParityDrives = New Dundas.Gauges.WinControl.GaugeContainer
        Me.lblTotalHotSpares = New System.Windows.Forms.Label
        Me.gcTotalHotSpares = New Dundas.Gauges.WinControl.GaugeContainer
        Me.lblTotalParityDrives = New System.Windows.Forms.Label
        Me.gcNetUsable = New Dundas.Gauges.WinControl.GaugeContainer
        Me.lblNet = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.gbCapacityAllocations = New System.Windows.Forms.GroupBox
        Me.lblMaximumCapacity = New System.Windows.Forms.Label
        Me.gcMaximumCapacity = New Dundas.Gauges.WinControl.GaugeContainer
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.GaugeContainer1 = New Dundas.Gauges.WinControl.GaugeContainer
        Me.CommandLink1 = New ICreate.Controls.Bars.CommandLink
        Me.CommandLink2 = New ICreate.Controls.Bars.CommandLink
        Me.Label9 = New System.Windows.Forms.Label
        Me.GaugeContainer2 = New Dundas.Gauges.WinControl.GaugeContainer
        Me.CommandLink3 = New ICreate.Controls.Bars.CommandLink
        Me.CommandLink4 = New ICreate.Controls.Bars.CommandLink
        Me.gbAllocateDiskDrives = New System.Windows.Forms.GroupBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.gbContainer.SuspendLayout()
        CType(Me.pbContainerNameHelp1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbNameWarning, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbMixedCapacityWarning, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbAllocatedDisk.SuspendLayout()
        Me.gbAvailableDisk.SuspendLayout()
        Me.gbDiskQuantity.SuspendLayout()
        CType(Me.gcDiskQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clMaximizeDiskQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clResetDiskQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcLinearDiskQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clDiskQuantityDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clDiskQuantityUp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clUnAllocate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clAllocate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbContainerAttributes.SuspendLayout()
        Me.gbOperationalConfigurationSelections.SuspendLayout()
        Me.gbPctSnapShotReserve.SuspendLayout()
        CType(Me.clDefaultSnapshotReserve, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcPctSnapShotReserve, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcKnobPctSnapShotReserve, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbDrivesPerRAIDGroup.SuspendLayout()
        CType(Me.clDrivesPerRAIDGroupDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clDrivesPerRAIDGroupUP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcLinearDrivesPerRAIDGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcDrivesPerRAIDGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcPctFSReserve, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbDriveAllocations.SuspendLayout()
        CType(Me.pbLowDriveQuantityWarning, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcTotalDataDrives, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcTotalDrives, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcTotalParityDrives, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcTotalHotSpares, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcNetUsable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbCapacityAllocations.SuspendLayout()
        CType(Me.gcMaximumCapacity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CommandLink1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CommandLink2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CommandLink3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CommandLink4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbAllocateDiskDrives.SuspendLayout()
        Me.SuspendLayout()
        '
        'btOK
        '
        Me.btOK.Image = CType(resources.GetObject("btOK.Image"), System.Drawing.Image)
        Me.btOK.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btOK.Location = New System.Drawing.Point(753, 655)
        Me.btOK.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btOK.Name = "btOK"
        Me.btOK.Size = New System.Drawing.Size(75, 50)
        Me.btOK.TabIndex = 3
        Me.btOK.Text = "OK"
        Me.btOK.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btOK.UseVisualStyleBackColor = True
        '
        'btCancel
        '
        Me.btCancel.Image = CType(resources.GetObject("btCancel.Image"), System.Drawing.Image)
        Me.btCancel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btCancel.Location = New System.Drawing.Point(834, 655)
        Me.btCancel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btCancel.Name = "btCancel"
        Me.btCancel.Size = New System.Drawing.Size(75, 50)
        Me.btCancel.TabIndex = 4
        Me.btCancel.Text = "Cancel"
        Me.btCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btCancel.UseVisualStyleBackColor = True
        '
        'gbContainer
        '
        Me.gbContainer.Controls.Add(Me.pbContainerNameHelp1)
        Me.gbContainer.Controls.Add(Me.pbNameWarning)
        Me.gbContainer.Controls.Add(Me.lbContainerName)
        Me.gbContainer.Controls.Add(Me.lbParentContainer)
        Me.gbContainer.Controls.Add(Me.cbParentContainer)
        Me.gbContainer.Controls.Add(Me.tbContainerName)
        Me.gbContainer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gbContainer.Location = New System.Drawing.Point(14, 15)
        Me.gbContainer.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbContainer.Name = "gbContainer"
        Me.gbContainer.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbContainer.Size = New System.Drawing.Size(902, 94)
        Me.gbContainer.TabIndex = 31
        Me.gbContainer.TabStop = False
        Me.gbContainer.Text = "Container"
        '
        'pbContainerNameHelp1
        '
        Me.pbContainerNameHelp1.Image = CType(resources.GetObject("pbContainerNameHelp1.Image"), System.Drawing.Image)
        Me.pbContainerNameHelp1.Location = New System.Drawing.Point(866, 15)
        Me.pbContainerNameHelp1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pbContainerNameHelp1.Name = "pbContainerNameHelp1"
        Me.pbContainerNameHelp1.Size = New System.Drawing.Size(29, 34)
        Me.pbContainerNameHelp1.TabIndex = 47
        Me.pbContainerNameHelp1.TabStop = False
        '
        'pbNameWarning
        '
        Me.pbNameWarning.BackColor = System.Drawing.Color.Transparent
        Me.pbNameWarning.Image = CType(resources.GetObject("pbNameWarning.Image"), System.Drawing.Image)
        Me.pbNameWarning.Location = New System.Drawing.Point(101, 0)
        Me.pbNameWarning.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pbNameWarning.Name = "pbNameWarning"
        Me.pbNameWarning.Size = New System.Drawing.Size(28, 30)
        Me.pbNameWarning.TabIndex = 54
        Me.pbNameWarning.TabStop = False
        '
        'lbContainerName
        '
        Me.lbContainerName.AutoSize = True
        Me.lbContainerName.Location = New System.Drawing.Point(7, 27)
        Me.lbContainerName.Name = "lbContainerName"
        Me.lbContainerName.Size = New System.Drawing.Size(127, 19)
        Me.lbContainerName.TabIndex = 4
        Me.lbContainerName.Text = "Container Name"
        '
        'lbParentContainer
        '
        Me.lbParentContainer.AutoSize = True
        Me.lbParentContainer.Location = New System.Drawing.Point(7, 59)
        Me.lbParentContainer.Name = "lbParentContainer"
        Me.lbParentContainer.Size = New System.Drawing.Size(133, 19)
        Me.lbParentContainer.TabIndex = 3
        Me.lbParentContainer.Text = "Parent Container"
        '
        'cbParentContainer
        '
        Me.cbParentContainer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbParentContainer.FormattingEnabled = True
        Me.cbParentContainer.Location = New System.Drawing.Point(146, 55)
        Me.cbParentContainer.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbParentContainer.Name = "cbParentContainer"
        Me.cbParentContainer.Size = New System.Drawing.Size(714, 26)
        Me.cbParentContainer.TabIndex = 2
        '
        'tbContainerName
        '
        Me.tbContainerName.Location = New System.Drawing.Point(146, 23)
        Me.tbContainerName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tbContainerName.Name = "tbContainerName"
        Me.tbContainerName.Size = New System.Drawing.Size(714, 26)
        Me.tbContainerName.TabIndex = 1
        '
        'lblCurrentPlatformFilter
        '
        Me.lblCurrentPlatformFilter.AutoSize = True
        Me.lblCurrentPlatformFilter.ForeColor = System.Drawing.Color.Red
        Me.lblCurrentPlatformFilter.Location = New System.Drawing.Point(104, 98)
        Me.lblCurrentPlatformFilter.Name = "lblCurrentPlatformFilter"
        Me.lblCurrentPlatformFilter.Size = New System.Drawing.Size(18, 19)
        Me.lblCurrentPlatformFilter.TabIndex = 42
        Me.lblCurrentPlatformFilter.Text = "0"
        Me.lblCurrentPlatformFilter.Visible = False
        '
        'lblContainerTypeFilter
        '
        Me.lblContainerTypeFilter.AutoSize = True
        Me.lblContainerTypeFilter.ForeColor = System.Drawing.Color.Red
        Me.lblContainerTypeFilter.Location = New System.Drawing.Point(72, 98)
        Me.lblContainerTypeFilter.Name = "lblContainerTypeFilter"
        Me.lblContainerTypeFilter.Size = New System.Drawing.Size(18, 19)
        Me.lblContainerTypeFilter.TabIndex = 43
        Me.lblContainerTypeFilter.Text = "0"
        Me.lblContainerTypeFilter.Visible = False
        '
        'lblModeFilter
        '
        Me.lblModeFilter.AutoSize = True
        Me.lblModeFilter.ForeColor = System.Drawing.Color.Red
        Me.lblModeFilter.Location = New System.Drawing.Point(19, 98)
        Me.lblModeFilter.Name = "lblModeFilter"
        Me.lblModeFilter.Size = New System.Drawing.Size(18, 19)
        Me.lblModeFilter.TabIndex = 44
        Me.lblModeFilter.Text = "0"
        Me.lblModeFilter.Visible = False
        '
        'pbMixedCapacityWarning
        '
        Me.pbMixedCapacityWarning.BackColor = System.Drawing.Color.Transparent
        Me.pbMixedCapacityWarning.Image = CType(resources.GetObject("pbMixedCapacityWarning.Image"), System.Drawing.Image)
        Me.pbMixedCapacityWarning.Location = New System.Drawing.Point(144, 0)
        Me.pbMixedCapacityWarning.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pbMixedCapacityWarning.Name = "pbMixedCapacityWarning"
        Me.pbMixedCapacityWarning.Size = New System.Drawing.Size(28, 30)
        Me.pbMixedCapacityWarning.TabIndex = 52
        Me.pbMixedCapacityWarning.TabStop = False
        '
        'gbAllocatedDisk
        '
        Me.gbAllocatedDisk.Controls.Add(Me.pbMixedCapacityWarning)
        Me.gbAllocatedDisk.Controls.Add(Me.Label5)
        Me.gbAllocatedDisk.Controls.Add(Me.Label6)
        Me.gbAllocatedDisk.Controls.Add(Me.lbAllocatedDisk)
        Me.gbAllocatedDisk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gbAllocatedDisk.Location = New System.Drawing.Point(591, 29)
        Me.gbAllocatedDisk.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbAllocatedDisk.Name = "gbAllocatedDisk"
        Me.gbAllocatedDisk.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbAllocatedDisk.Size = New System.Drawing.Size(304, 232)
        Me.gbAllocatedDisk.TabIndex = 51
        Me.gbAllocatedDisk.TabStop = False
        Me.gbAllocatedDisk.Text = "Allocated Disk"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(7, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(82, 19)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Disk Type"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(260, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(34, 19)
        Me.Label6.TabIndex = 48
        Me.Label6.Text = "Qty"
        '
        'lbAllocatedDisk
        '
        Me.lbAllocatedDisk.FormattingEnabled = True
        Me.lbAllocatedDisk.ItemHeight = 18
        Me.lbAllocatedDisk.Location = New System.Drawing.Point(10, 39)
        Me.lbAllocatedDisk.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lbAllocatedDisk.MultiColumn = True
        Me.lbAllocatedDisk.Name = "lbAllocatedDisk"
        Me.lbAllocatedDisk.Size = New System.Drawing.Size(284, 184)
        Me.lbAllocatedDisk.TabIndex = 12
        '
        'gbAvailableDisk
        '
        Me.gbAvailableDisk.Controls.Add(Me.lblAvailableDisk)
        Me.gbAvailableDisk.Controls.Add(Me.lbAvailableDisk)
        Me.gbAvailableDisk.Controls.Add(Me.Label2)
        Me.gbAvailableDisk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gbAvailableDisk.Location = New System.Drawing.Point(10, 27)
        Me.gbAvailableDisk.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbAvailableDisk.Name = "gbAvailableDisk"
        Me.gbAvailableDisk.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbAvailableDisk.Size = New System.Drawing.Size(304, 232)
        Me.gbAvailableDisk.TabIndex = 50
        Me.gbAvailableDisk.TabStop = False
        Me.gbAvailableDisk.Text = "Available Disk"
        '
        'lblAvailableDisk
        '
        Me.lblAvailableDisk.AutoSize = True
        Me.lblAvailableDisk.Location = New System.Drawing.Point(7, 20)
        Me.lblAvailableDisk.Name = "lblAvailableDisk"
        Me.lblAvailableDisk.Size = New System.Drawing.Size(82, 19)
        Me.lblAvailableDisk.TabIndex = 2
        Me.lblAvailableDisk.Text = "Disk Type"
        '
        'lbAvailableDisk
        '
        Me.lbAvailableDisk.FormattingEnabled = True
        Me.lbAvailableDisk.ItemHeight = 18
        Me.lbAvailableDisk.Location = New System.Drawing.Point(10, 39)
        Me.lbAvailableDisk.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lbAvailableDisk.MultiColumn = True
        Me.lbAvailableDisk.Name = "lbAvailableDisk"
        Me.lbAvailableDisk.Size = New System.Drawing.Size(284, 184)
        Me.lbAvailableDisk.TabIndex = 11
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(260, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 19)
        Me.Label2.TabIndex = 48
        Me.Label2.Text = "Qty"
        '
        'gbDiskQuantity
        '
        Me.gbDiskQuantity.Controls.Add(Me.Label1)
        Me.gbDiskQuantity.Controls.Add(Me.Label3)
        Me.gbDiskQuantity.Controls.Add(Me.lblMaxSpindles)
        Me.gbDiskQuantity.Controls.Add(Me.gcDiskQuantity)
        Me.gbDiskQuantity.Controls.Add(Me.clMaximizeDiskQuantity)
        Me.gbDiskQuantity.Controls.Add(Me.clResetDiskQuantity)
        Me.gbDiskQuantity.Controls.Add(Me.lblCurrentSpindles)
        Me.gbDiskQuantity.Controls.Add(Me.clDiskQuantityDown)
        Me.gbDiskQuantity.Controls.Add(Me.clDiskQuantityUp)
        Me.gbDiskQuantity.Controls.Add(Me.gcLinearDiskQuantity)
        Me.gbDiskQuantity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gbDiskQuantity.Location = New System.Drawing.Point(320, 29)
        Me.gbDiskQuantity.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbDiskQuantity.Name = "gbDiskQuantity"
        Me.gbDiskQuantity.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbDiskQuantity.Size = New System.Drawing.Size(166, 232)
        Me.gbDiskQuantity.TabIndex = 47
        Me.gbDiskQuantity.TabStop = False
        Me.gbDiskQuantity.Text = "Disk Quantity"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(35, 71)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 19)
        Me.Label1.TabIndex = 48
        Me.Label1.Text = "Maximize to"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(35, 204)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(68, 19)
        Me.Label3.TabIndex = 49
        Me.Label3.Text = "Reset to"
        '
        'lblMaxSpindles
        '
        Me.lblMaxSpindles.AutoSize = True
        Me.lblMaxSpindles.Location = New System.Drawing.Point(141, 71)
        Me.lblMaxSpindles.Name = "lblMaxSpindles"
        Me.lblMaxSpindles.Size = New System.Drawing.Size(18, 19)
        Me.lblMaxSpindles.TabIndex = 49
        Me.lblMaxSpindles.Text = "0"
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
        Me.gcDiskQuantity.BackFrame.FrameWidth = 0
        Me.gcDiskQuantity.InternalBackgroundPaint = False
        Me.gcDiskQuantity.Location = New System.Drawing.Point(7, 23)
        Me.gcDiskQuantity.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcDiskQuantity.Name = "gcDiskQuantity"
        NumericIndicator20.BackColor = System.Drawing.Color.Transparent
        NumericIndicator20.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator20.BorderColor = System.Drawing.Color.Gainsboro
        NumericIndicator20.BorderWidth = 0
        NumericIndicator20.DecimalColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        NumericIndicator20.Decimals = 0
        NumericIndicator20.DigitColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        NumericIndicator20.Digits = 4
        NumericIndicator20.IndicatorStyle = CType(0, Dundas.Gauges.WinControl.NumericIndicatorStyle)
        NumericIndicator20.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        NumericIndicator20.Location.X = 0
        NumericIndicator20.Location.Y = 0
        NumericIndicator20.Name = "Indicator1"
        NumericIndicator20.Parent = ""
        NumericIndicator20.ShowDecimalPoint = True
        NumericIndicator20.ShowLeadingZeros = False
        NumericIndicator20.Size.Height = 99
        NumericIndicator20.Size.Width = 99
        NumericIndicator20.Value = 0
        Me.gcDiskQuantity.NumericIndicators.Add(NumericIndicator20)
        Me.gcDiskQuantity.Size = New System.Drawing.Size(152, 32)
        Me.gcDiskQuantity.TabIndex = 24
        InputValue13.Name = "Default"
        Me.gcDiskQuantity.Values.Add(InputValue13)
        '
        'clMaximizeDiskQuantity
        '
        Me.clMaximizeDiskQuantity.Image = CType(resources.GetObject("clMaximizeDiskQuantity.Image"), System.Drawing.Image)
        Me.clMaximizeDiskQuantity.Location = New System.Drawing.Point(6, 63)
        Me.clMaximizeDiskQuantity.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.clMaximizeDiskQuantity.Name = "clMaximizeDiskQuantity"
        Me.clMaximizeDiskQuantity.Size = New System.Drawing.Size(32, 32)
        Me.clMaximizeDiskQuantity.TabIndex = 47
        '
        'clResetDiskQuantity
        '
        Me.clResetDiskQuantity.Image = CType(resources.GetObject("clResetDiskQuantity.Image"), System.Drawing.Image)
        Me.clResetDiskQuantity.Location = New System.Drawing.Point(6, 196)
        Me.clResetDiskQuantity.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.clResetDiskQuantity.Name = "clResetDiskQuantity"
        Me.clResetDiskQuantity.Size = New System.Drawing.Size(32, 32)
        Me.clResetDiskQuantity.TabIndex = 48
        '
        'lblCurrentSpindles
        '
        Me.lblCurrentSpindles.AutoSize = True
        Me.lblCurrentSpindles.Location = New System.Drawing.Point(141, 204)
        Me.lblCurrentSpindles.Name = "lblCurrentSpindles"
        Me.lblCurrentSpindles.Size = New System.Drawing.Size(18, 19)
        Me.lblCurrentSpindles.TabIndex = 47
        Me.lblCurrentSpindles.Text = "0"
        '
        'gcLinearDiskQuantity
        '
        Me.gcLinearDiskQuantity.BackColor = System.Drawing.Color.Transparent
        Me.gcLinearDiskQuantity.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.gcLinearDiskQuantity.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.gcLinearDiskQuantity.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.gcLinearDiskQuantity.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        Me.gcLinearDiskQuantity.BackFrame.FrameWidth = 5
        Me.gcLinearDiskQuantity.InternalBackgroundPaint = False
        LinearGauge10.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        LinearGauge10.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        LinearGauge10.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        LinearGauge10.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        LinearGauge10.BackFrame.FrameWidth = 5
        LinearGauge10.Location.X = 0
        LinearGauge10.Location.Y = 0
        LinearGauge10.Name = "Default"
        LinearGauge10.Orientation = Dundas.Gauges.WinControl.GaugeOrientation.Horizontal
        LinearPointer10.FillColor = System.Drawing.Color.LightGreen
        LinearPointer10.FillGradientType = Dundas.Gauges.WinControl.GradientType.None
        LinearPointer10.MarkerLength = 35
        LinearPointer10.Name = "Default"
        LinearPointer10.ThermometerBackColor = System.Drawing.Color.Empty
        LinearPointer10.ThermometerBackGradientEndColor = System.Drawing.Color.Empty
        LinearPointer10.Width = 18
        LinearGauge10.Pointers.Add(LinearPointer10)
        LinearScale10.BorderWidth = 1
        LinearScale10.FillColor = System.Drawing.Color.White
        LinearScale10.FillGradientEndColor = System.Drawing.Color.Black
        LinearScale10.LabelStyle.TextColor = System.Drawing.Color.White
        LinearScale10.MajorTickMark.FillColor = System.Drawing.Color.White
        LinearScale10.MajorTickMark.Width = 3
        LinearScale10.Maximum = 20
        LinearScale10.MinorTickMark.FillColor = System.Drawing.Color.White
        LinearScale10.MinorTickMark.Width = 2
        LinearScale10.Name = "Default"
        LinearScale10.Width = 3
        LinearGauge10.Scales.Add(LinearScale10)
        LinearGauge10.Size.Height = 100
        LinearGauge10.Size.Width = 100
        Me.gcLinearDiskQuantity.LinearGauges.Add(LinearGauge10)
        Me.gcLinearDiskQuantity.Location = New System.Drawing.Point(7, 101)
        Me.gcLinearDiskQuantity.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcLinearDiskQuantity.Name = "gcLinearDiskQuantity"
        Me.gcLinearDiskQuantity.Size = New System.Drawing.Size(152, 56)
        Me.gcLinearDiskQuantity.TabIndex = 25
        InputValue14.Name = "Default"
        Me.gcLinearDiskQuantity.Values.Add(InputValue14)
        '
        'clDiskQuantityDown
        '
        Me.clDiskQuantityDown.Animate = False
        Me.clDiskQuantityDown.AutomaticSize = False
        Me.clDiskQuantityDown.Image = CType(resources.GetObject("clDiskQuantityDown.Image"), System.Drawing.Image)
        Me.clDiskQuantityDown.Location = New System.Drawing.Point(6, 165)
        Me.clDiskQuantityDown.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.clDiskQuantityDown.Name = "clDiskQuantityDown"
        Me.clDiskQuantityDown.Size = New System.Drawing.Size(32, 32)
        Me.clDiskQuantityDown.TabIndex = 29
        '
        'clDiskQuantityUp
        '
        Me.clDiskQuantityUp.Animate = False
        Me.clDiskQuantityUp.AutomaticSize = False
        Me.clDiskQuantityUp.Image = CType(resources.GetObject("clDiskQuantityUp.Image"), System.Drawing.Image)
        Me.clDiskQuantityUp.Location = New System.Drawing.Point(127, 165)
        Me.clDiskQuantityUp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.clDiskQuantityUp.Name = "clDiskQuantityUp"
        Me.clDiskQuantityUp.Size = New System.Drawing.Size(32, 32)
        Me.clDiskQuantityUp.TabIndex = 26
        '
        'lblUnAllocate
        '
        Me.lblUnAllocate.AutoSize = True
        Me.lblUnAllocate.Location = New System.Drawing.Point(499, 100)
        Me.lblUnAllocate.Name = "lblUnAllocate"
        Me.lblUnAllocate.Size = New System.Drawing.Size(86, 19)
        Me.lblUnAllocate.TabIndex = 10
        Me.lblUnAllocate.Text = "UnAllocate"
        '
        'lblAllocate
        '
        Me.lblAllocate.AutoSize = True
        Me.lblAllocate.Location = New System.Drawing.Point(519, 119)
        Me.lblAllocate.Name = "lblAllocate"
        Me.lblAllocate.Size = New System.Drawing.Size(66, 19)
        Me.lblAllocate.TabIndex = 9
        Me.lblAllocate.Text = "Allocate"
        '
        'clUnAllocate
        '
        Me.clUnAllocate.Image = CType(resources.GetObject("clUnAllocate.Image"), System.Drawing.Image)
        Me.clUnAllocate.Location = New System.Drawing.Point(523, 194)
        Me.clUnAllocate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.clUnAllocate.Name = "clUnAllocate"
        Me.clUnAllocate.Size = New System.Drawing.Size(52, 52)
        Me.clUnAllocate.TabIndex = 8
        '
        'clAllocate
        '
        Me.clAllocate.Image = CType(resources.GetObject("clAllocate.Image"), System.Drawing.Image)
        Me.clAllocate.Location = New System.Drawing.Point(523, 142)
        Me.clAllocate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.clAllocate.Name = "clAllocate"
        Me.clAllocate.Size = New System.Drawing.Size(52, 52)
        Me.clAllocate.TabIndex = 7
        '
        'lblVendorFilter
        '
        Me.lblVendorFilter.AutoSize = True
        Me.lblVendorFilter.ForeColor = System.Drawing.Color.Red
        Me.lblVendorFilter.Location = New System.Drawing.Point(50, 98)
        Me.lblVendorFilter.Name = "lblVendorFilter"
        Me.lblVendorFilter.Size = New System.Drawing.Size(18, 19)
        Me.lblVendorFilter.TabIndex = 45
        Me.lblVendorFilter.Text = "0"
        Me.lblVendorFilter.Visible = False
        '
        'gbContainerAttributes
        '
        Me.gbContainerAttributes.Controls.Add(Me.cbRoot)
        Me.gbContainerAttributes.Controls.Add(Me.lblContainerTypeFilter)
        Me.gbContainerAttributes.Controls.Add(Me.lblVendorFilter)
        Me.gbContainerAttributes.Controls.Add(Me.lblModeFilter)
        Me.gbContainerAttributes.Controls.Add(Me.lblCurrentPlatformFilter)
        Me.gbContainerAttributes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbContainerAttributes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gbContainerAttributes.Location = New System.Drawing.Point(482, 566)
        Me.gbContainerAttributes.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbContainerAttributes.Name = "gbContainerAttributes"
        Me.gbContainerAttributes.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbContainerAttributes.Size = New System.Drawing.Size(205, 139)
        Me.gbContainerAttributes.TabIndex = 45
        Me.gbContainerAttributes.TabStop = False
        Me.gbContainerAttributes.Text = "Container Attributes"
        '
        'cbRoot
        '
        Me.cbRoot.AutoSize = True
        Me.cbRoot.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbRoot.Location = New System.Drawing.Point(16, 32)
        Me.cbRoot.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbRoot.Name = "cbRoot"
        Me.cbRoot.Size = New System.Drawing.Size(169, 23)
        Me.cbRoot.TabIndex = 0
        Me.cbRoot.Text = "Root (Platform OS)"
        Me.cbRoot.UseVisualStyleBackColor = True
        '
        'gbOperationalConfigurationSelections
        '
        Me.gbOperationalConfigurationSelections.Controls.Add(Me.gbPctSnapShotReserve)
        Me.gbOperationalConfigurationSelections.Controls.Add(Me.lblPctFSReserve)
        Me.gbOperationalConfigurationSelections.Controls.Add(Me.gcPctFSReserve)
        Me.gbOperationalConfigurationSelections.Controls.Add(Me.lblPctFSReserveSymbol)
        Me.gbOperationalConfigurationSelections.Controls.Add(Me.lblRAIDType)
        Me.gbOperationalConfigurationSelections.Controls.Add(Me.cbRAIDType)
        Me.gbOperationalConfigurationSelections.Controls.Add(Me.gbDrivesPerRAIDGroup)
        Me.gbOperationalConfigurationSelections.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gbOperationalConfigurationSelections.Location = New System.Drawing.Point(14, 393)
        Me.gbOperationalConfigurationSelections.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbOperationalConfigurationSelections.Name = "gbOperationalConfigurationSelections"
        Me.gbOperationalConfigurationSelections.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbOperationalConfigurationSelections.Size = New System.Drawing.Size(462, 311)
        Me.gbOperationalConfigurationSelections.TabIndex = 46
        Me.gbOperationalConfigurationSelections.TabStop = False
        Me.gbOperationalConfigurationSelections.Text = "Operational Configuration Selections"
        '
        'gbPctSnapShotReserve
        '
        Me.gbPctSnapShotReserve.Controls.Add(Me.Label10)
        Me.gbPctSnapShotReserve.Controls.Add(Me.clDefaultSnapshotReserve)
        Me.gbPctSnapShotReserve.Controls.Add(Me.lblPctSnapShotReserveSymbol)
        Me.gbPctSnapShotReserve.Controls.Add(Me.gcPctSnapShotReserve)
        Me.gbPctSnapShotReserve.Controls.Add(Me.gcKnobPctSnapShotReserve)
        Me.gbPctSnapShotReserve.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gbPctSnapShotReserve.Location = New System.Drawing.Point(203, 47)
        Me.gbPctSnapShotReserve.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbPctSnapShotReserve.Name = "gbPctSnapShotReserve"
        Me.gbPctSnapShotReserve.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbPctSnapShotReserve.Size = New System.Drawing.Size(244, 257)
        Me.gbPctSnapShotReserve.TabIndex = 29
        Me.gbPctSnapShotReserve.TabStop = False
        Me.gbPctSnapShotReserve.Text = "Snapshot Reserve"
        '
        'clDefaultSnapshotReserve
        '
        Me.clDefaultSnapshotReserve.Image = CType(resources.GetObject("clDefaultSnapshotReserve.Image"), System.Drawing.Image)
        Me.clDefaultSnapshotReserve.Location = New System.Drawing.Point(7, 139)
        Me.clDefaultSnapshotReserve.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.clDefaultSnapshotReserve.Name = "clDefaultSnapshotReserve"
        Me.clDefaultSnapshotReserve.Size = New System.Drawing.Size(32, 32)
        Me.clDefaultSnapshotReserve.TabIndex = 30
        '
        'lblPctSnapShotReserveSymbol
        '
        Me.lblPctSnapShotReserveSymbol.AutoSize = True
        Me.lblPctSnapShotReserveSymbol.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPctSnapShotReserveSymbol.Location = New System.Drawing.Point(206, 23)
        Me.lblPctSnapShotReserveSymbol.Name = "lblPctSnapShotReserveSymbol"
        Me.lblPctSnapShotReserveSymbol.Size = New System.Drawing.Size(39, 31)
        Me.lblPctSnapShotReserveSymbol.TabIndex = 27
        Me.lblPctSnapShotReserveSymbol.Text = "%"
        '
        'gcPctSnapShotReserve
        '
        Me.gcPctSnapShotReserve.BackColor = System.Drawing.Color.CornflowerBlue
        Me.gcPctSnapShotReserve.BackFrame.BackColor = System.Drawing.Color.Black
        Me.gcPctSnapShotReserve.BackFrame.BackGradientEndColor = System.Drawing.Color.White
        Me.gcPctSnapShotReserve.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.gcPctSnapShotReserve.BackFrame.BorderColor = System.Drawing.Color.Gainsboro
        Me.gcPctSnapShotReserve.BackFrame.BorderWidth = 2
        Me.gcPctSnapShotReserve.BackFrame.FrameColor = System.Drawing.Color.DarkGray
        Me.gcPctSnapShotReserve.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.gcPctSnapShotReserve.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.gcPctSnapShotReserve.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.gcPctSnapShotReserve.BackFrame.FrameWidth = 0
        Me.gcPctSnapShotReserve.InternalBackgroundPaint = False
        Me.gcPctSnapShotReserve.Location = New System.Drawing.Point(96, 22)
        Me.gcPctSnapShotReserve.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcPctSnapShotReserve.Name = "gcPctSnapShotReserve"
        NumericIndicator21.BackColor = System.Drawing.Color.Transparent
        NumericIndicator21.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator21.BorderColor = System.Drawing.Color.Gainsboro
        NumericIndicator21.BorderWidth = 0
        NumericIndicator21.DecimalColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        NumericIndicator21.Decimals = 0
        NumericIndicator21.DigitColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        NumericIndicator21.Digits = 3
        NumericIndicator21.IndicatorStyle = CType(0, Dundas.Gauges.WinControl.NumericIndicatorStyle)
        NumericIndicator21.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        NumericIndicator21.Location.X = 0
        NumericIndicator21.Location.Y = 0
        NumericIndicator21.Name = "Indicator1"
        NumericIndicator21.Parent = ""
        NumericIndicator21.ShowDecimalPoint = True
        NumericIndicator21.ShowLeadingZeros = False
        NumericIndicator21.Size.Height = 99
        NumericIndicator21.Size.Width = 99
        NumericIndicator21.Value = 0
        Me.gcPctSnapShotReserve.NumericIndicators.Add(NumericIndicator21)
        Me.gcPctSnapShotReserve.Size = New System.Drawing.Size(104, 32)
        Me.gcPctSnapShotReserve.TabIndex = 23
        InputValue15.Name = "Default"
        Me.gcPctSnapShotReserve.Values.Add(InputValue15)
        '
        'gcKnobPctSnapShotReserve
        '
        Me.gcKnobPctSnapShotReserve.BackColor = System.Drawing.Color.SteelBlue
        Me.gcKnobPctSnapShotReserve.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.gcKnobPctSnapShotReserve.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.gcKnobPctSnapShotReserve.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.gcKnobPctSnapShotReserve.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        Me.gcKnobPctSnapShotReserve.BackFrame.FrameWidth = 5
        CircularGauge12.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        CircularGauge12.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        CircularGauge12.BackFrame.FrameShape = CType(1003, Dundas.Gauges.WinControl.BackFrameShape)
        CircularGauge12.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        CircularGauge12.BackFrame.FrameWidth = 5
        Knob13.CapFillColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(133, Byte), Integer), CType(CType(194, Byte), Integer))
        Knob13.CapFillGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Knob13.CapShadowOffset = 1
        Knob13.FillColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Knob13.FillGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Knob13.KnobStyle = CType(1, Dundas.Gauges.WinControl.KnobStyle)
        Knob13.MarkerFillColor = System.Drawing.Color.Black
        Knob13.MarkerFillGradientType = Dundas.Gauges.WinControl.GradientType.None
        Knob13.MarkerPosition = 38
        Knob13.Name = "Default"
        Knob13.Width = 85
        CircularGauge12.Knobs.Add(Knob13)
        CircularGauge12.Location.X = 0
        CircularGauge12.Location.Y = 0
        CircularGauge12.Name = "Default"
        CircularGauge12.PivotPoint.X = 50
        CircularGauge12.PivotPoint.Y = 50
        CircularRange71.BorderWidth = 0
        CircularRange71.DistanceFromScale = 0
        CircularRange71.EndWidth = 10
        CircularRange71.FillColor = System.Drawing.Color.Yellow
        CircularRange71.Name = "Red Range"
        CircularRange71.Placement = Dundas.Gauges.WinControl.Placement.Outside
        CircularRange71.StartValue = 80
        CircularRange71.StartWidth = 10
        CircularRange72.BorderWidth = 0
        CircularRange72.DistanceFromScale = 0
        CircularRange72.EndValue = 80
        CircularRange72.EndWidth = 10
        CircularRange72.FillColor = System.Drawing.Color.Green
        CircularRange72.FillGradientEndColor = System.Drawing.Color.Green
        CircularRange72.Name = "Green Range"
        CircularRange72.Placement = Dundas.Gauges.WinControl.Placement.Outside
        CircularRange72.StartValue = 0
        CircularRange72.StartWidth = 10
        CircularGauge12.Ranges.Add(CircularRange71)
        CircularGauge12.Ranges.Add(CircularRange72)
        CircularScale12.FillColor = System.Drawing.Color.Transparent
        CircularScale12.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!)
        CircularScale12.LabelStyle.Placement = Dundas.Gauges.WinControl.Placement.Cross
        CircularScale12.MajorTickMark.Length = 24
        CircularScale12.MajorTickMark.Placement = Dundas.Gauges.WinControl.Placement.Cross
        CircularScale12.MajorTickMark.Width = 1
        CircularScale12.MinorTickMark.Length = 15
        CircularScale12.MinorTickMark.Placement = Dundas.Gauges.WinControl.Placement.Cross
        CircularScale12.MinorTickMark.Width = 1
        CircularScale12.Name = "Default"
        CircularScale12.Radius = 31
        CircularScale12.Width = 10
        CircularGauge12.Scales.Add(CircularScale12)
        CircularGauge12.Size.Height = 100
        CircularGauge12.Size.Width = 100
        Me.gcKnobPctSnapShotReserve.CircularGauges.Add(CircularGauge12)
        Me.gcKnobPctSnapShotReserve.InternalBackgroundPaint = False
        GaugeLabel1.BackColor = System.Drawing.Color.Empty
        GaugeLabel1.BackGradientEndColor = System.Drawing.Color.Empty
        GaugeLabel1.Location.X = 26
        GaugeLabel1.Location.Y = 47
        GaugeLabel1.Name = "Label1"
        GaugeLabel1.Parent = "CircularGauges.Default"
        GaugeLabel1.Size.Height = 6
        GaugeLabel1.Size.Width = 12
        GaugeLabel1.TextAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.gcKnobPctSnapShotReserve.Labels.Add(GaugeLabel1)
        Me.gcKnobPctSnapShotReserve.Location = New System.Drawing.Point(43, 63)
        Me.gcKnobPctSnapShotReserve.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcKnobPctSnapShotReserve.Name = "gcKnobPctSnapShotReserve"
        Me.gcKnobPctSnapShotReserve.Size = New System.Drawing.Size(150, 155)
        Me.gcKnobPctSnapShotReserve.TabIndex = 15
        InputValue16.Name = "Default"
        Me.gcKnobPctSnapShotReserve.Values.Add(InputValue16)
        '
        'gbDrivesPerRAIDGroup
        '
        Me.gbDrivesPerRAIDGroup.Controls.Add(Me.clDrivesPerRAIDGroupDown)
        Me.gbDrivesPerRAIDGroup.Controls.Add(Me.clDrivesPerRAIDGroupUP)
        Me.gbDrivesPerRAIDGroup.Controls.Add(Me.gcLinearDrivesPerRAIDGroup)
        Me.gbDrivesPerRAIDGroup.Controls.Add(Me.gcDrivesPerRAIDGroup)
        Me.gbDrivesPerRAIDGroup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gbDrivesPerRAIDGroup.Location = New System.Drawing.Point(10, 59)
        Me.gbDrivesPerRAIDGroup.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbDrivesPerRAIDGroup.Name = "gbDrivesPerRAIDGroup"
        Me.gbDrivesPerRAIDGroup.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbDrivesPerRAIDGroup.Size = New System.Drawing.Size(143, 245)
        Me.gbDrivesPerRAIDGroup.TabIndex = 26
        Me.gbDrivesPerRAIDGroup.TabStop = False
        Me.gbDrivesPerRAIDGroup.Text = "Disks per Group"
        '
        'clDrivesPerRAIDGroupDown
        '
        Me.clDrivesPerRAIDGroupDown.Image = CType(resources.GetObject("clDrivesPerRAIDGroupDown.Image"), System.Drawing.Image)
        Me.clDrivesPerRAIDGroupDown.Location = New System.Drawing.Point(93, 164)
        Me.clDrivesPerRAIDGroupDown.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.clDrivesPerRAIDGroupDown.Name = "clDrivesPerRAIDGroupDown"
        Me.clDrivesPerRAIDGroupDown.Size = New System.Drawing.Size(52, 52)
        Me.clDrivesPerRAIDGroupDown.TabIndex = 28
        '
        'clDrivesPerRAIDGroupUP
        '
        Me.clDrivesPerRAIDGroupUP.Image = CType(resources.GetObject("clDrivesPerRAIDGroupUP.Image"), System.Drawing.Image)
        Me.clDrivesPerRAIDGroupUP.Location = New System.Drawing.Point(93, 92)
        Me.clDrivesPerRAIDGroupUP.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.clDrivesPerRAIDGroupUP.Name = "clDrivesPerRAIDGroupUP"
        Me.clDrivesPerRAIDGroupUP.Size = New System.Drawing.Size(52, 52)
        Me.clDrivesPerRAIDGroupUP.TabIndex = 27
        '
        'gcLinearDrivesPerRAIDGroup
        '
        Me.gcLinearDrivesPerRAIDGroup.BackColor = System.Drawing.Color.SteelBlue
        Me.gcLinearDrivesPerRAIDGroup.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.gcLinearDrivesPerRAIDGroup.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.gcLinearDrivesPerRAIDGroup.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.gcLinearDrivesPerRAIDGroup.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        Me.gcLinearDrivesPerRAIDGroup.BackFrame.FrameWidth = 5
        Me.gcLinearDrivesPerRAIDGroup.InternalBackgroundPaint = False
        LinearGauge11.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        LinearGauge11.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        LinearGauge11.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        LinearGauge11.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        LinearGauge11.BackFrame.FrameWidth = 5
        LinearGauge11.Location.X = 0
        LinearGauge11.Location.Y = 0
        LinearGauge11.Name = "Default"
        LinearPointer11.FillColor = System.Drawing.Color.LightGreen
        LinearPointer11.FillGradientType = Dundas.Gauges.WinControl.GradientType.None
        LinearPointer11.MarkerLength = 35
        LinearPointer11.Name = "Default"
        LinearPointer11.ThermometerBackColor = System.Drawing.Color.Empty
        LinearPointer11.ThermometerBackGradientEndColor = System.Drawing.Color.Empty
        LinearPointer11.Width = 18
        LinearGauge11.Pointers.Add(LinearPointer11)
        LinearScale11.BorderWidth = 1
        LinearScale11.FillColor = System.Drawing.Color.White
        LinearScale11.FillGradientEndColor = System.Drawing.Color.Black
        LinearScale11.LabelStyle.TextColor = System.Drawing.Color.White
        LinearScale11.MajorTickMark.FillColor = System.Drawing.Color.White
        LinearScale11.MajorTickMark.Width = 3
        LinearScale11.Maximum = 28
        LinearScale11.MinorTickMark.FillColor = System.Drawing.Color.White
        LinearScale11.MinorTickMark.Width = 2
        LinearScale11.Name = "Default"
        LinearScale11.Width = 3
        LinearGauge11.Scales.Add(LinearScale11)
        LinearGauge11.Size.Height = 100
        LinearGauge11.Size.Width = 100
        Me.gcLinearDrivesPerRAIDGroup.LinearGauges.Add(LinearGauge11)
        Me.gcLinearDrivesPerRAIDGroup.Location = New System.Drawing.Point(6, 67)
        Me.gcLinearDrivesPerRAIDGroup.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcLinearDrivesPerRAIDGroup.Name = "gcLinearDrivesPerRAIDGroup"
        Me.gcLinearDrivesPerRAIDGroup.Size = New System.Drawing.Size(76, 158)
        Me.gcLinearDrivesPerRAIDGroup.TabIndex = 26
        InputValue17.Name = "Default"
        Me.gcLinearDrivesPerRAIDGroup.Values.Add(InputValue17)
        '
        'gcDrivesPerRAIDGroup
        '
        Me.gcDrivesPerRAIDGroup.BackColor = System.Drawing.Color.CornflowerBlue
        Me.gcDrivesPerRAIDGroup.BackFrame.BackColor = System.Drawing.Color.Black
        Me.gcDrivesPerRAIDGroup.BackFrame.BackGradientEndColor = System.Drawing.Color.White
        Me.gcDrivesPerRAIDGroup.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.gcDrivesPerRAIDGroup.BackFrame.BorderColor = System.Drawing.Color.Gainsboro
        Me.gcDrivesPerRAIDGroup.BackFrame.BorderWidth = 2
        Me.gcDrivesPerRAIDGroup.BackFrame.FrameColor = System.Drawing.Color.DarkGray
        Me.gcDrivesPerRAIDGroup.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.gcDrivesPerRAIDGroup.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.gcDrivesPerRAIDGroup.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.gcDrivesPerRAIDGroup.BackFrame.FrameWidth = 0
        Me.gcDrivesPerRAIDGroup.InternalBackgroundPaint = False
        Me.gcDrivesPerRAIDGroup.Location = New System.Drawing.Point(6, 27)
        Me.gcDrivesPerRAIDGroup.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcDrivesPerRAIDGroup.Name = "gcDrivesPerRAIDGroup"
        NumericIndicator25.BackColor = System.Drawing.Color.Transparent
        NumericIndicator25.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator25.BorderColor = System.Drawing.Color.Gainsboro
        NumericIndicator25.BorderWidth = 0
        NumericIndicator25.DecimalColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        NumericIndicator25.Decimals = 0
        NumericIndicator25.DigitColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        NumericIndicator25.Digits = 4
        NumericIndicator25.IndicatorStyle = CType(0, Dundas.Gauges.WinControl.NumericIndicatorStyle)
        NumericIndicator25.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        NumericIndicator25.Location.X = 0
        NumericIndicator25.Location.Y = 0
        NumericIndicator25.Name = "Indicator1"
        NumericIndicator25.Parent = ""
        NumericIndicator25.ShowDecimalPoint = True
        NumericIndicator25.ShowLeadingZeros = False
        NumericIndicator25.Size.Height = 99
        NumericIndicator25.Size.Width = 99
        NumericIndicator25.Value = 0
        Me.gcDrivesPerRAIDGroup.NumericIndicators.Add(NumericIndicator25)
        Me.gcDrivesPerRAIDGroup.Size = New System.Drawing.Size(127, 32)
        Me.gcDrivesPerRAIDGroup.TabIndex = 24
        InputValue18.Name = "Default"
        Me.gcDrivesPerRAIDGroup.Values.Add(InputValue18)
        '
        'lblPctFSReserve
        '
        Me.lblPctFSReserve.AutoSize = True
        Me.lblPctFSReserve.Location = New System.Drawing.Point(199, 23)
        Me.lblPctFSReserve.Name = "lblPctFSReserve"
        Me.lblPctFSReserve.Size = New System.Drawing.Size(94, 19)
        Me.lblPctFSReserve.TabIndex = 18
        Me.lblPctFSReserve.Text = "FS Reserve"
        '
        'gcPctFSReserve
        '
        Me.gcPctFSReserve.BackColor = System.Drawing.Color.CornflowerBlue
        Me.gcPctFSReserve.BackFrame.BackColor = System.Drawing.Color.Black
        Me.gcPctFSReserve.BackFrame.BackGradientEndColor = System.Drawing.Color.White
        Me.gcPctFSReserve.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.gcPctFSReserve.BackFrame.BorderColor = System.Drawing.Color.Gainsboro
        Me.gcPctFSReserve.BackFrame.BorderWidth = 2
        Me.gcPctFSReserve.BackFrame.FrameColor = System.Drawing.Color.DarkGray
        Me.gcPctFSReserve.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.gcPctFSReserve.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.gcPctFSReserve.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.gcPctFSReserve.BackFrame.FrameWidth = 0
        Me.gcPctFSReserve.InternalBackgroundPaint = False
        Me.gcPctFSReserve.Location = New System.Drawing.Point(299, 14)
        Me.gcPctFSReserve.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcPctFSReserve.Name = "gcPctFSReserve"
        NumericIndicator24.BackColor = System.Drawing.Color.Transparent
        NumericIndicator24.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator24.BorderColor = System.Drawing.Color.Gainsboro
        NumericIndicator24.BorderWidth = 0
        NumericIndicator24.DecimalColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        NumericIndicator24.Decimals = 0
        NumericIndicator24.DigitColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        NumericIndicator24.Digits = 3
        NumericIndicator24.IndicatorStyle = CType(0, Dundas.Gauges.WinControl.NumericIndicatorStyle)
        NumericIndicator24.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        NumericIndicator24.Location.X = 0
        NumericIndicator24.Location.Y = 0
        NumericIndicator24.Name = "Indicator1"
        NumericIndicator24.Parent = ""
        NumericIndicator24.ShowDecimalPoint = True
        NumericIndicator24.ShowLeadingZeros = False
        NumericIndicator24.Size.Height = 99
        NumericIndicator24.Size.Width = 99
        NumericIndicator24.Value = 0
        Me.gcPctFSReserve.NumericIndicators.Add(NumericIndicator24)
        Me.gcPctFSReserve.Size = New System.Drawing.Size(104, 32)
        Me.gcPctFSReserve.TabIndex = 23
        InputValue19.Name = "Default"
        Me.gcPctFSReserve.Values.Add(InputValue19)
        '
        'lblPctFSReserveSymbol
        '
        Me.lblPctFSReserveSymbol.AutoSize = True
        Me.lblPctFSReserveSymbol.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPctFSReserveSymbol.Location = New System.Drawing.Point(409, 14)
        Me.lblPctFSReserveSymbol.Name = "lblPctFSReserveSymbol"
        Me.lblPctFSReserveSymbol.Size = New System.Drawing.Size(39, 31)
        Me.lblPctFSReserveSymbol.TabIndex = 28
        Me.lblPctFSReserveSymbol.Text = "%"
        '
        'lblRAIDType
        '
        Me.lblRAIDType.AutoSize = True
        Me.lblRAIDType.Location = New System.Drawing.Point(7, 27)
        Me.lblRAIDType.Name = "lblRAIDType"
        Me.lblRAIDType.Size = New System.Drawing.Size(89, 19)
        Me.lblRAIDType.TabIndex = 10
        Me.lblRAIDType.Text = "RAID Type"
        '
        'cbRAIDType
        '
        Me.cbRAIDType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRAIDType.FormattingEnabled = True
        Me.cbRAIDType.Location = New System.Drawing.Point(101, 25)
        Me.cbRAIDType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbRAIDType.Name = "cbRAIDType"
        Me.cbRAIDType.Size = New System.Drawing.Size(81, 26)
        Me.cbRAIDType.TabIndex = 9
        '
        'gbDriveAllocations
        '
        Me.gbDriveAllocations.Controls.Add(Me.pbLowDriveQuantityWarning)
        Me.gbDriveAllocations.Controls.Add(Me.gcTotalDataDrives)
        Me.gbDriveAllocations.Controls.Add(Me.lblTotalDataDrives)
        Me.gbDriveAllocations.Controls.Add(Me.gcTotalDrives)
        Me.gbDriveAllocations.Controls.Add(Me.lblTotalDrives)
        Me.gbDriveAllocations.Controls.Add(Me.gcTotalParityDrives)
        Me.gbDriveAllocations.Controls.Add(Me.lblTotalHotSpares)
        Me.gbDriveAllocations.Controls.Add(Me.gcTotalHotSpares)
        Me.gbDriveAllocations.Controls.Add(Me.lblTotalParityDrives)
        Me.gbDriveAllocations.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gbDriveAllocations.Location = New System.Drawing.Point(482, 393)
        Me.gbDriveAllocations.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbDriveAllocations.Name = "gbDriveAllocations"
        Me.gbDriveAllocations.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbDriveAllocations.Size = New System.Drawing.Size(205, 165)
        Me.gbDriveAllocations.TabIndex = 46
        Me.gbDriveAllocations.TabStop = False
        Me.gbDriveAllocations.Text = "Disk Allocations"
        '
        'pbLowDriveQuantityWarning
        '
        Me.pbLowDriveQuantityWarning.BackColor = System.Drawing.Color.Transparent
        Me.pbLowDriveQuantityWarning.Image = CType(resources.GetObject("pbLowDriveQuantityWarning.Image"), System.Drawing.Image)
        Me.pbLowDriveQuantityWarning.Location = New System.Drawing.Point(157, -1)
        Me.pbLowDriveQuantityWarning.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pbLowDriveQuantityWarning.Name = "pbLowDriveQuantityWarning"
        Me.pbLowDriveQuantityWarning.Size = New System.Drawing.Size(28, 30)
        Me.pbLowDriveQuantityWarning.TabIndex = 53
        Me.pbLowDriveQuantityWarning.TabStop = False
        '
        'gcTotalDataDrives
        '
        Me.gcTotalDataDrives.BackColor = System.Drawing.Color.CornflowerBlue
        Me.gcTotalDataDrives.BackFrame.BackColor = System.Drawing.Color.Black
        Me.gcTotalDataDrives.BackFrame.BackGradientEndColor = System.Drawing.Color.White
        Me.gcTotalDataDrives.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.gcTotalDataDrives.BackFrame.BorderColor = System.Drawing.Color.Gainsboro
        Me.gcTotalDataDrives.BackFrame.BorderWidth = 2
        Me.gcTotalDataDrives.BackFrame.FrameColor = System.Drawing.Color.DarkGray
        Me.gcTotalDataDrives.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.gcTotalDataDrives.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.gcTotalDataDrives.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.gcTotalDataDrives.BackFrame.FrameWidth = 0
        Me.gcTotalDataDrives.InternalBackgroundPaint = False
        Me.gcTotalDataDrives.Location = New System.Drawing.Point(103, 94)
        Me.gcTotalDataDrives.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcTotalDataDrives.Name = "gcTotalDataDrives"
        NumericIndicator26.BackColor = System.Drawing.Color.Transparent
        NumericIndicator26.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator26.BorderColor = System.Drawing.Color.Gainsboro
        NumericIndicator26.BorderWidth = 0
        NumericIndicator26.DecimalColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        NumericIndicator26.Decimals = 0
        NumericIndicator26.DigitColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        NumericIndicator26.Digits = 4
        NumericIndicator26.IndicatorStyle = CType(0, Dundas.Gauges.WinControl.NumericIndicatorStyle)
        NumericIndicator26.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        NumericIndicator26.Location.X = 0
        NumericIndicator26.Location.Y = 0
        NumericIndicator26.Name = "Indicator1"
        NumericIndicator26.Parent = ""
        NumericIndicator26.ShowDecimalPoint = True
        NumericIndicator26.ShowLeadingZeros = False
        NumericIndicator26.Size.Height = 99
        NumericIndicator26.Size.Width = 99
        NumericIndicator26.Value = 0
        Me.gcTotalDataDrives.NumericIndicators.Add(NumericIndicator26)
        Me.gcTotalDataDrives.Size = New System.Drawing.Size(83, 26)
        Me.gcTotalDataDrives.TabIndex = 50
        InputValue20.Name = "Default"
        Me.gcTotalDataDrives.Values.Add(InputValue20)
        '
        'lblTotalDataDrives
        '
        Me.lblTotalDataDrives.AutoSize = True
        Me.lblTotalDataDrives.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblTotalDataDrives.Location = New System.Drawing.Point(7, 100)
        Me.lblTotalDataDrives.Name = "lblTotalDataDrives"
        Me.lblTotalDataDrives.Size = New System.Drawing.Size(80, 19)
        Me.lblTotalDataDrives.TabIndex = 44
        Me.lblTotalDataDrives.Text = "Data Disk"
        '
        'gcTotalDrives
        '
        Me.gcTotalDrives.BackColor = System.Drawing.Color.CornflowerBlue
        Me.gcTotalDrives.BackFrame.BackColor = System.Drawing.Color.Black
        Me.gcTotalDrives.BackFrame.BackGradientEndColor = System.Drawing.Color.White
        Me.gcTotalDrives.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.gcTotalDrives.BackFrame.BorderColor = System.Drawing.Color.Gainsboro
        Me.gcTotalDrives.BackFrame.BorderWidth = 2
        Me.gcTotalDrives.BackFrame.FrameColor = System.Drawing.Color.DarkGray
        Me.gcTotalDrives.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.gcTotalDrives.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.gcTotalDrives.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.gcTotalDrives.BackFrame.FrameWidth = 0
        Me.gcTotalDrives.InternalBackgroundPaint = False
        Me.gcTotalDrives.Location = New System.Drawing.Point(103, 127)
        Me.gcTotalDrives.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcTotalDrives.Name = "gcTotalDrives"
        NumericIndicator27.BackColor = System.Drawing.Color.Transparent
        NumericIndicator27.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator27.BorderColor = System.Drawing.Color.Gainsboro
        NumericIndicator27.BorderWidth = 0
        NumericIndicator27.DecimalColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        NumericIndicator27.Decimals = 0
        NumericIndicator27.DigitColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        NumericIndicator27.Digits = 4
        NumericIndicator27.IndicatorStyle = CType(0, Dundas.Gauges.WinControl.NumericIndicatorStyle)
        NumericIndicator27.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        NumericIndicator27.Location.X = 0
        NumericIndicator27.Location.Y = 0
        NumericIndicator27.Name = "Indicator1"
        NumericIndicator27.Parent = ""
        NumericIndicator27.ShowDecimalPoint = True
        NumericIndicator27.ShowLeadingZeros = False
        NumericIndicator27.Size.Height = 99
        NumericIndicator27.Size.Width = 99
        NumericIndicator27.Value = 0
        Me.gcTotalDrives.NumericIndicators.Add(NumericIndicator27)
        Me.gcTotalDrives.Size = New System.Drawing.Size(83, 26)
        Me.gcTotalDrives.TabIndex = 47
        InputValue21.Name = "Default"
        Me.gcTotalDrives.Values.Add(InputValue21)
        '
        'lblTotalDrives
        '
        Me.lblTotalDrives.AutoSize = True
        Me.lblTotalDrives.Location = New System.Drawing.Point(7, 133)
        Me.lblTotalDrives.Name = "lblTotalDrives"
        Me.lblTotalDrives.Size = New System.Drawing.Size(80, 19)
        Me.lblTotalDrives.TabIndex = 41
        Me.lblTotalDrives.Text = "Total Disk"
        '
        'gcTotalParityDrives
        '
        Me.gcTotalParityDrives.BackColor = System.Drawing.Color.CornflowerBlue
        Me.gcTotalParityDrives.BackFrame.BackColor = System.Drawing.Color.Black
        Me.gcTotalParityDrives.BackFrame.BackGradientEndColor = System.Drawing.Color.White
        Me.gcTotalParityDrives.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.gcTotalParityDrives.BackFrame.BorderColor = System.Drawing.Color.Gainsboro
        Me.gcTotalParityDrives.BackFrame.BorderWidth = 2
        Me.gcTotalParityDrives.BackFrame.FrameColor = System.Drawing.Color.DarkGray
        Me.gcTotalParityDrives.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.gcTotalParityDrives.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.gcTotalParityDrives.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.gcTotalParityDrives.BackFrame.FrameWidth = 0
        Me.gcTotalParityDrives.InternalBackgroundPaint = False
        Me.gcTotalParityDrives.Location = New System.Drawing.Point(103, 60)
        Me.gcTotalParityDrives.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcTotalParityDrives.Name = "gcTotalParityDrives"
        NumericIndicator28.BackColor = System.Drawing.Color.Transparent
        NumericIndicator28.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator28.BorderColor = System.Drawing.Color.Gainsboro
        NumericIndicator28.BorderWidth = 0
        NumericIndicator28.DecimalColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        NumericIndicator28.Decimals = 0
        NumericIndicator28.DigitColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        NumericIndicator28.Digits = 4
        NumericIndicator28.IndicatorStyle = CType(0, Dundas.Gauges.WinControl.NumericIndicatorStyle)
        NumericIndicator28.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        NumericIndicator28.Location.X = 0
        NumericIndicator28.Location.Y = 0
        NumericIndicator28.Name = "Indicator1"
        NumericIndicator28.Parent = ""
        NumericIndicator28.ShowDecimalPoint = True
        NumericIndicator28.ShowLeadingZeros = False
        NumericIndicator28.Size.Height = 99
        NumericIndicator28.Size.Width = 99
        NumericIndicator28.Value = 0
        Me.gcTotalParityDrives.NumericIndicators.Add(NumericIndicator28)
        Me.gcTotalParityDrives.Size = New System.Drawing.Size(83, 26)
        Me.gcTotalParityDrives.TabIndex = 49
        InputValue22.Name = "Default"
        Me.gcTotalParityDrives.Values.Add(InputValue22)
        '
        'lblTotalHotSpares
        '
        Me.lblTotalHotSpares.AutoSize = True
        Me.lblTotalHotSpares.ForeColor = System.Drawing.Color.Red
        Me.lblTotalHotSpares.Location = New System.Drawing.Point(7, 32)
        Me.lblTotalHotSpares.Name = "lblTotalHotSpares"
        Me.lblTotalHotSpares.Size = New System.Drawing.Size(90, 19)
        Me.lblTotalHotSpares.TabIndex = 42
        Me.lblTotalHotSpares.Text = "Hot Spares"
        '
        'gcTotalHotSpares
        '
        Me.gcTotalHotSpares.BackColor = System.Drawing.Color.CornflowerBlue
        Me.gcTotalHotSpares.BackFrame.BackColor = System.Drawing.Color.Black
        Me.gcTotalHotSpares.BackFrame.BackGradientEndColor = System.Drawing.Color.White
        Me.gcTotalHotSpares.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.gcTotalHotSpares.BackFrame.BorderColor = System.Drawing.Color.Gainsboro
        Me.gcTotalHotSpares.BackFrame.BorderWidth = 2
        Me.gcTotalHotSpares.BackFrame.FrameColor = System.Drawing.Color.DarkGray
        Me.gcTotalHotSpares.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.gcTotalHotSpares.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.gcTotalHotSpares.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.gcTotalHotSpares.BackFrame.FrameWidth = 0
        Me.gcTotalHotSpares.InternalBackgroundPaint = False
        Me.gcTotalHotSpares.Location = New System.Drawing.Point(103, 27)
        Me.gcTotalHotSpares.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcTotalHotSpares.Name = "gcTotalHotSpares"
        NumericIndicator29.BackColor = System.Drawing.Color.Transparent
        NumericIndicator29.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator29.BorderColor = System.Drawing.Color.Gainsboro
        NumericIndicator29.BorderWidth = 0
        NumericIndicator29.DecimalColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        NumericIndicator29.Decimals = 0
        NumericIndicator29.DigitColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        NumericIndicator29.Digits = 4
        NumericIndicator29.IndicatorStyle = CType(0, Dundas.Gauges.WinControl.NumericIndicatorStyle)
        NumericIndicator29.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        NumericIndicator29.Location.X = 0
        NumericIndicator29.Location.Y = 0
        NumericIndicator29.Name = "Indicator1"
        NumericIndicator29.Parent = ""
        NumericIndicator29.ShowDecimalPoint = True
        NumericIndicator29.ShowLeadingZeros = False
        NumericIndicator29.Size.Height = 99
        NumericIndicator29.Size.Width = 99
        NumericIndicator29.Value = 0
        Me.gcTotalHotSpares.NumericIndicators.Add(NumericIndicator29)
        Me.gcTotalHotSpares.Size = New System.Drawing.Size(83, 26)
        Me.gcTotalHotSpares.TabIndex = 48
        InputValue23.Name = "Default"
        Me.gcTotalHotSpares.Values.Add(InputValue23)
        '
        'lblTotalParityDrives
        '
        Me.lblTotalParityDrives.AutoSize = True
        Me.lblTotalParityDrives.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblTotalParityDrives.Location = New System.Drawing.Point(7, 65)
        Me.lblTotalParityDrives.Name = "lblTotalParityDrives"
        Me.lblTotalParityDrives.Size = New System.Drawing.Size(89, 19)
        Me.lblTotalParityDrives.TabIndex = 43
        Me.lblTotalParityDrives.Text = "Parity Disk"
        '
        'gcNetUsable
        '
        Me.gcNetUsable.BackColor = System.Drawing.Color.CornflowerBlue
        Me.gcNetUsable.BackFrame.BackColor = System.Drawing.Color.Black
        Me.gcNetUsable.BackFrame.BackGradientEndColor = System.Drawing.Color.White
        Me.gcNetUsable.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.gcNetUsable.BackFrame.BorderColor = System.Drawing.Color.Gainsboro
        Me.gcNetUsable.BackFrame.BorderWidth = 2
        Me.gcNetUsable.BackFrame.FrameColor = System.Drawing.Color.DarkGray
        Me.gcNetUsable.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.gcNetUsable.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.gcNetUsable.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.gcNetUsable.BackFrame.FrameWidth = 0
        Me.gcNetUsable.InternalBackgroundPaint = False
        Me.gcNetUsable.Location = New System.Drawing.Point(7, 214)
        Me.gcNetUsable.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcNetUsable.Name = "gcNetUsable"
        NumericIndicator31.BackColor = System.Drawing.Color.Transparent
        NumericIndicator31.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator31.BorderColor = System.Drawing.Color.Gainsboro
        NumericIndicator31.BorderWidth = 0
        NumericIndicator31.DecimalColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        NumericIndicator31.Decimals = 4
        NumericIndicator31.DigitColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        NumericIndicator31.Digits = 8
        NumericIndicator31.IndicatorStyle = CType(0, Dundas.Gauges.WinControl.NumericIndicatorStyle)
        NumericIndicator31.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        NumericIndicator31.Location.X = 0
        NumericIndicator31.Location.Y = 0
        NumericIndicator31.Name = "Indicator1"
        NumericIndicator31.Parent = ""
        NumericIndicator31.ShowDecimalPoint = True
        NumericIndicator31.ShowLeadingZeros = False
        NumericIndicator31.Size.Height = 99
        NumericIndicator31.Size.Width = 99
        NumericIndicator31.Value = 0
        Me.gcNetUsable.NumericIndicators.Add(NumericIndicator31)
        Me.gcNetUsable.Size = New System.Drawing.Size(202, 32)
        Me.gcNetUsable.TabIndex = 47
        InputValue27.Name = "Default"
        Me.gcNetUsable.Values.Add(InputValue27)
        '
        'lblNet
        '
        Me.lblNet.AutoSize = True
        Me.lblNet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNet.Location = New System.Drawing.Point(7, 194)
        Me.lblNet.Name = "lblNet"
        Me.lblNet.Size = New System.Drawing.Size(124, 19)
        Me.lblNet.TabIndex = 48
        Me.lblNet.Text = "Net Usable (TB)"
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 32767
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.ReshowDelay = 100
        '
        'gbCapacityAllocations
        '
        Me.gbCapacityAllocations.Controls.Add(Me.gcMaximumCapacity)
        Me.gbCapacityAllocations.Controls.Add(Me.lblMaximumCapacity)
        Me.gbCapacityAllocations.Controls.Add(Me.gcNetUsable)
        Me.gbCapacityAllocations.Controls.Add(Me.lblNet)
        Me.gbCapacityAllocations.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gbCapacityAllocations.Location = New System.Drawing.Point(693, 393)
        Me.gbCapacityAllocations.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbCapacityAllocations.Name = "gbCapacityAllocations"
        Me.gbCapacityAllocations.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbCapacityAllocations.Size = New System.Drawing.Size(216, 254)
        Me.gbCapacityAllocations.TabIndex = 46
        Me.gbCapacityAllocations.TabStop = False
        Me.gbCapacityAllocations.Text = "Capacity Allocations"
        '
        'lblMaximumCapacity
        '
        Me.lblMaximumCapacity.Location = New System.Drawing.Point(7, 23)
        Me.lblMaximumCapacity.Name = "lblMaximumCapacity"
        Me.lblMaximumCapacity.Size = New System.Drawing.Size(202, 39)
        Me.lblMaximumCapacity.TabIndex = 48
        Me.lblMaximumCapacity.Text = "Maximum Capacity (XXXX TB)"
        Me.lblMaximumCapacity.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'gcMaximumCapacity
        '
        Me.gcMaximumCapacity.BackColor = System.Drawing.Color.SteelBlue
        Me.gcMaximumCapacity.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.gcMaximumCapacity.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        CircularGauge13.BackFrame.FrameShape = CType(2001, Dundas.Gauges.WinControl.BackFrameShape)
        CircularGauge13.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        CircularGauge13.Location.X = 0
        CircularGauge13.Location.Y = 0
        CircularGauge13.Name = "Default"
        CircularGauge13.PivotPoint.X = 50
        CircularGauge13.PivotPoint.Y = 78
        CircularPointer12.Name = "Default"
        CircularPointer12.NeedleStyle = CType(3, Dundas.Gauges.WinControl.NeedleStyle)
        CircularPointer12.Width = 5
        CircularGauge13.Pointers.Add(CircularPointer12)
        CircularRange73.Name = "MaxLimit"
        CircularRange73.StartValue = 0
        CircularGauge13.Ranges.Add(CircularRange73)
        CircularScale13.MajorTickMark.Shape = Dundas.Gauges.WinControl.MarkerStyle.Triangle
        CircularScale13.Name = "Default"
        CircularScale13.Radius = 60
        CircularScale13.StartAngle = 90
        CircularScale13.SweepAngle = 180
        CircularGauge13.Scales.Add(CircularScale13)
        CircularGauge13.Size.Height = 100
        CircularGauge13.Size.Width = 100
        Me.gcMaximumCapacity.CircularGauges.Add(CircularGauge13)
        Me.gcMaximumCapacity.InternalBackgroundPaint = False
        Me.gcMaximumCapacity.Location = New System.Drawing.Point(7, 62)
        Me.gcMaximumCapacity.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcMaximumCapacity.Name = "gcMaximumCapacity"
        Me.gcMaximumCapacity.Size = New System.Drawing.Size(202, 105)
        Me.gcMaximumCapacity.TabIndex = 47
        InputValue24.Name = "Default"
        Me.gcMaximumCapacity.Values.Add(InputValue24)
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(47, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(62, 13)
        Me.Label4.TabIndex = 48
        Me.Label4.Text = "Maximize to"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(47, 242)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(47, 13)
        Me.Label7.TabIndex = 49
        Me.Label7.Text = "Reset to"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(108, 56)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(13, 13)
        Me.Label8.TabIndex = 49
        Me.Label8.Text = "0"
        '
        'GaugeContainer1
        '
        Me.GaugeContainer1.BackColor = System.Drawing.Color.Transparent
        Me.GaugeContainer1.BackFrame.BackColor = System.Drawing.Color.DimGray
        Me.GaugeContainer1.BackFrame.BackGradientEndColor = System.Drawing.Color.White
        Me.GaugeContainer1.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.HorizontalCenter
        Me.GaugeContainer1.BackFrame.BorderColor = System.Drawing.Color.DimGray
        Me.GaugeContainer1.BackFrame.BorderWidth = 2
        Me.GaugeContainer1.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.GaugeContainer1.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.GaugeContainer1.BackFrame.FrameWidth = 0
        Me.GaugeContainer1.InternalBackgroundPaint = False
        Me.GaugeContainer1.Location = New System.Drawing.Point(18, 19)
        Me.GaugeContainer1.Name = "GaugeContainer1"
        NumericIndicator33.BackColor = System.Drawing.Color.Transparent
        NumericIndicator33.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator33.BorderWidth = 0
        NumericIndicator33.DecimalColor = System.Drawing.Color.DarkGreen
        NumericIndicator33.Decimals = 0
        NumericIndicator33.DigitColor = System.Drawing.Color.MidnightBlue
        NumericIndicator33.Digits = 4
        NumericIndicator33.LedDimColor = System.Drawing.Color.Empty
        NumericIndicator33.Location.X = 0
        NumericIndicator33.Location.Y = 0
        NumericIndicator33.Name = "Indicator1"
        NumericIndicator33.Parent = ""
        NumericIndicator33.ShowLeadingZeros = False
        NumericIndicator33.Size.Height = 99
        NumericIndicator33.Size.Width = 99
        NumericIndicator33.Value = 0
        Me.GaugeContainer1.NumericIndicators.Add(NumericIndicator33)
        Me.GaugeContainer1.Size = New System.Drawing.Size(109, 26)
        Me.GaugeContainer1.TabIndex = 24
        InputValue25.Name = "Default"
        Me.GaugeContainer1.Values.Add(InputValue25)
        '
        'CommandLink1
        '
        Me.CommandLink1.Image = CType(resources.GetObject("CommandLink1.Image"), System.Drawing.Image)
        Me.CommandLink1.Location = New System.Drawing.Point(18, 46)
        Me.CommandLink1.Name = "CommandLink1"
        Me.CommandLink1.Size = New System.Drawing.Size(32, 32)
        Me.CommandLink1.TabIndex = 47
        '
        'CommandLink2
        '
        Me.CommandLink2.Image = CType(resources.GetObject("CommandLink2.Image"), System.Drawing.Image)
        Me.CommandLink2.Location = New System.Drawing.Point(18, 232)
        Me.CommandLink2.Name = "CommandLink2"
        Me.CommandLink2.Size = New System.Drawing.Size(32, 32)
        Me.CommandLink2.TabIndex = 48
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(108, 242)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(13, 13)
        Me.Label9.TabIndex = 47
        Me.Label9.Text = "0"
        '
        'GaugeContainer2
        '
        Me.GaugeContainer2.BackColor = System.Drawing.Color.Transparent
        Me.GaugeContainer2.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GaugeContainer2.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.GaugeContainer2.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.GaugeContainer2.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        Me.GaugeContainer2.BackFrame.FrameWidth = 5
        Me.GaugeContainer2.InternalBackgroundPaint = False
        LinearGauge12.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        LinearGauge12.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        LinearGauge12.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        LinearGauge12.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        LinearGauge12.BackFrame.FrameWidth = 5
        LinearGauge12.Location.X = 0
        LinearGauge12.Location.Y = 0
        LinearGauge12.Name = "Default"
        LinearGauge12.Orientation = Dundas.Gauges.WinControl.GaugeOrientation.Vertical
        LinearPointer12.FillColor = System.Drawing.Color.LightGreen
        LinearPointer12.FillGradientType = Dundas.Gauges.WinControl.GradientType.None
        LinearPointer12.MarkerLength = 35
        LinearPointer12.Name = "Default"
        LinearPointer12.ThermometerBackColor = System.Drawing.Color.Empty
        LinearPointer12.ThermometerBackGradientEndColor = System.Drawing.Color.Empty
        LinearPointer12.Width = 18
        LinearGauge12.Pointers.Add(LinearPointer12)
        LinearScale12.BorderWidth = 1
        LinearScale12.FillColor = System.Drawing.Color.White
        LinearScale12.FillGradientEndColor = System.Drawing.Color.Black
        LinearScale12.LabelStyle.TextColor = System.Drawing.Color.White
        LinearScale12.MajorTickMark.FillColor = System.Drawing.Color.White
        LinearScale12.MajorTickMark.Width = 3
        LinearScale12.Maximum = 20
        LinearScale12.MinorTickMark.FillColor = System.Drawing.Color.White
        LinearScale12.MinorTickMark.Width = 2
        LinearScale12.Name = "Default"
        LinearScale12.Width = 3
        LinearGauge12.Scales.Add(LinearScale12)
        LinearGauge12.Size.Height = 100
        LinearGauge12.Size.Width = 100
        Me.GaugeContainer2.LinearGauges.Add(LinearGauge12)
        Me.GaugeContainer2.Location = New System.Drawing.Point(18, 84)
        Me.GaugeContainer2.Name = "GaugeContainer2"
        Me.GaugeContainer2.Size = New System.Drawing.Size(65, 142)
        Me.GaugeContainer2.TabIndex = 25
        InputValue26.Name = "Default"
        Me.GaugeContainer2.Values.Add(InputValue26)
        '
        'CommandLink3
        '
        Me.CommandLink3.Image = CType(resources.GetObject("CommandLink3.Image"), System.Drawing.Image)
        Me.CommandLink3.Location = New System.Drawing.Point(87, 158)
        Me.CommandLink3.Name = "CommandLink3"
        Me.CommandLink3.Size = New System.Drawing.Size(52, 52)
        Me.CommandLink3.TabIndex = 29
        '
        'CommandLink4
        '
        Me.CommandLink4.Image = CType(resources.GetObject("CommandLink4.Image"), System.Drawing.Image)
        Me.CommandLink4.Location = New System.Drawing.Point(87, 100)
        Me.CommandLink4.Name = "CommandLink4"
        Me.CommandLink4.Size = New System.Drawing.Size(52, 52)
        Me.CommandLink4.TabIndex = 26
        '
        'gbAllocateDiskDrives
        '
        Me.gbAllocateDiskDrives.Controls.Add(Me.gbDiskQuantity)
        Me.gbAllocateDiskDrives.Controls.Add(Me.lblAllocate)
        Me.gbAllocateDiskDrives.Controls.Add(Me.gbAvailableDisk)
        Me.gbAllocateDiskDrives.Controls.Add(Me.clAllocate)
        Me.gbAllocateDiskDrives.Controls.Add(Me.lblUnAllocate)
        Me.gbAllocateDiskDrives.Controls.Add(Me.gbAllocatedDisk)
        Me.gbAllocateDiskDrives.Controls.Add(Me.clUnAllocate)
        Me.gbAllocateDiskDrives.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gbAllocateDiskDrives.Location = New System.Drawing.Point(14, 116)
        Me.gbAllocateDiskDrives.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbAllocateDiskDrives.Name = "gbAllocateDiskDrives"
        Me.gbAllocateDiskDrives.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbAllocateDiskDrives.Size = New System.Drawing.Size(902, 269)
        Me.gbAllocateDiskDrives.TabIndex = 48
        Me.gbAllocateDiskDrives.TabStop = False
        Me.gbAllocateDiskDrives.Text = "Allocate Disk Drives to Container"
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(-210, -7)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(885, 42)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "CALCULATIONS STILL UNDER DEVELOPMENT"
        '
        'frmAddContainerWithDisk
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(921, 716)
        Me.Controls.Add(Me.gbCapacityAllocations)
        Me.Controls.Add(Me.gbDriveAllocations)
        Me.Controls.Add(Me.gbContainerAttributes)
        Me.Controls.Add(Me.btCancel)
        Me.Controls.Add(Me.btOK)
        Me.Controls.Add(Me.gbAllocateDiskDrives)
        Me.Controls.Add(Me.gbContainer)
        Me.Controls.Add(Me.gbOperationalConfigurationSelections)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddContainerWithDisk"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add Container"
        Me.gbContainer.ResumeLayout(False)
        Me.gbContainer.PerformLayout()
        CType(Me.pbContainerNameHelp1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbNameWarning, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbMixedCapacityWarning, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbAllocatedDisk.ResumeLayout(False)
        Me.gbAllocatedDisk.PerformLayout()
        Me.gbAvailableDisk.ResumeLayout(False)
        Me.gbAvailableDisk.PerformLayout()
        Me.gbDiskQuantity.ResumeLayout(False)
        Me.gbDiskQuantity.PerformLayout()
        CType(Me.gcDiskQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clMaximizeDiskQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clResetDiskQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcLinearDiskQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clDiskQuantityDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clDiskQuantityUp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clUnAllocate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clAllocate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbContainerAttributes.ResumeLayout(False)
        Me.gbContainerAttributes.PerformLayout()
        Me.gbOperationalConfigurationSelections.ResumeLayout(False)
        Me.gbOperationalConfigurationSelections.PerformLayout()
        Me.gbPctSnapShotReserve.ResumeLayout(False)
        Me.gbPctSnapShotReserve.PerformLayout()
        CType(Me.clDefaultSnapshotReserve, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcPctSnapShotReserve, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcKnobPctSnapShotReserve, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbDrivesPerRAIDGroup.ResumeLayout(False)
        CType(Me.clDrivesPerRAIDGroupDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clDrivesPerRAIDGroupUP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcLinearDrivesPerRAIDGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcDrivesPerRAIDGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcPctFSReserve, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbDriveAllocations.ResumeLayout(False)
        Me.gbDriveAllocations.PerformLayout()
        CType(Me.pbLowDriveQuantityWarning, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcTotalDataDrives, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcTotalDrives, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcTotalParityDrives, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcTotalHotSpares, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcNetUsable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbCapacityAllocations.ResumeLayout(False)
        Me.gbCapacityAllocations.PerformLayout()
        CType(Me.gcMaximumCapacity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CommandLink1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CommandLink2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CommandLink3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CommandLink4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbAllocateDiskDrives.ResumeLayout(False)
        Me.gbAllocateDiskDrives.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
