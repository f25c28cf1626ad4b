<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddContainer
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddContainer))
        Dim NumericIndicator1 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator()
        Dim InputValue1 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim CircularGauge1 As Dundas.Gauges.WinControl.CircularGauge = New Dundas.Gauges.WinControl.CircularGauge()
        Dim Knob1 As Dundas.Gauges.WinControl.Knob = New Dundas.Gauges.WinControl.Knob()
        Dim CircularRange1 As Dundas.Gauges.WinControl.CircularRange = New Dundas.Gauges.WinControl.CircularRange()
        Dim CircularRange2 As Dundas.Gauges.WinControl.CircularRange = New Dundas.Gauges.WinControl.CircularRange()
        Dim CircularScale1 As Dundas.Gauges.WinControl.CircularScale = New Dundas.Gauges.WinControl.CircularScale()
        Dim GaugeLabel1 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel()
        Dim InputValue2 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim NumericIndicator2 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator()
        Dim InputValue3 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim NumericIndicator3 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator()
        Dim InputValue4 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim CircularGauge2 As Dundas.Gauges.WinControl.CircularGauge = New Dundas.Gauges.WinControl.CircularGauge()
        Dim CircularPointer1 As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer()
        Dim CircularRange3 As Dundas.Gauges.WinControl.CircularRange = New Dundas.Gauges.WinControl.CircularRange()
        Dim CircularScale2 As Dundas.Gauges.WinControl.CircularScale = New Dundas.Gauges.WinControl.CircularScale()
        Dim InputValue5 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim LinearGauge1 As Dundas.Gauges.WinControl.LinearGauge = New Dundas.Gauges.WinControl.LinearGauge()
        Dim LinearPointer1 As Dundas.Gauges.WinControl.LinearPointer = New Dundas.Gauges.WinControl.LinearPointer()
        Dim LinearScale1 As Dundas.Gauges.WinControl.LinearScale = New Dundas.Gauges.WinControl.LinearScale()
        Dim InputValue6 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim NumericIndicator4 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator()
        Dim InputValue7 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim NumericIndicator5 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator()
        Dim InputValue8 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Dim LinearGauge2 As Dundas.Gauges.WinControl.LinearGauge = New Dundas.Gauges.WinControl.LinearGauge()
        Dim LinearPointer2 As Dundas.Gauges.WinControl.LinearPointer = New Dundas.Gauges.WinControl.LinearPointer()
        Dim LinearScale2 As Dundas.Gauges.WinControl.LinearScale = New Dundas.Gauges.WinControl.LinearScale()
        Dim InputValue9 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue()
        Me.btOK = New System.Windows.Forms.Button()
        Me.btCancel = New System.Windows.Forms.Button()
        Me.gbContainer = New System.Windows.Forms.GroupBox()
        Me.pbContainerNameHelp1 = New System.Windows.Forms.PictureBox()
        Me.pbNameWarning = New System.Windows.Forms.PictureBox()
        Me.lbContainerName = New System.Windows.Forms.Label()
        Me.lbParentContainer = New System.Windows.Forms.Label()
        Me.cbParentContainer = New System.Windows.Forms.ComboBox()
        Me.tbContainerName = New System.Windows.Forms.TextBox()
        Me.lblCurrentPlatformFilter = New System.Windows.Forms.Label()
        Me.lblContainerTypeFilter = New System.Windows.Forms.Label()
        Me.lblModeFilter = New System.Windows.Forms.Label()
        Me.lblVendorFilter = New System.Windows.Forms.Label()
        Me.gbContainerAttributes = New System.Windows.Forms.GroupBox()
        Me.cbRoot = New System.Windows.Forms.CheckBox()
        Me.gbOperationalConfigurationSelections = New System.Windows.Forms.GroupBox()
        Me.gbPctSnapShotReserve = New System.Windows.Forms.GroupBox()
        Me.clDefaultSnapshotReserve = New ICreate.Controls.Bars.CommandLink()
        Me.lblPctSnapShotReserveSymbol = New System.Windows.Forms.Label()
        Me.gcPctSnapShotReserve = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.gcKnobPctSnapShotReserve = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.lblPctFSReserve = New System.Windows.Forms.Label()
        Me.gcPctFSReserve = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.lblPctFSReserveSymbol = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.gcNetUsable = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.lblNet = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.gbCapacityAllocations = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblMaximumCapacity = New System.Windows.Forms.Label()
        Me.gcMaximumCapacity = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.clCapacityDown = New ICreate.Controls.Bars.CommandLink()
        Me.clCapacityUp = New ICreate.Controls.Bars.CommandLink()
        Me.gcLinearCapacity = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.gcCapacity = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GaugeContainer1 = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.CommandLink1 = New ICreate.Controls.Bars.CommandLink()
        Me.CommandLink2 = New ICreate.Controls.Bars.CommandLink()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GaugeContainer2 = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.CommandLink3 = New ICreate.Controls.Bars.CommandLink()
        Me.CommandLink4 = New ICreate.Controls.Bars.CommandLink()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblTotalHotSpares = New System.Windows.Forms.Label()
        Me.gbContainer.SuspendLayout()
        CType(Me.pbContainerNameHelp1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbNameWarning, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbContainerAttributes.SuspendLayout()
        Me.gbOperationalConfigurationSelections.SuspendLayout()
        Me.gbPctSnapShotReserve.SuspendLayout()
        CType(Me.clDefaultSnapshotReserve, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcPctSnapShotReserve, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcKnobPctSnapShotReserve, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcPctFSReserve, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcNetUsable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbCapacityAllocations.SuspendLayout()
        CType(Me.gcMaximumCapacity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clCapacityDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clCapacityUp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcLinearCapacity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcCapacity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CommandLink1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CommandLink2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CommandLink3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CommandLink4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btOK
        '
        Me.btOK.Image = CType(resources.GetObject("btOK.Image"), System.Drawing.Image)
        Me.btOK.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btOK.Location = New System.Drawing.Point(616, 469)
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
        Me.btCancel.Location = New System.Drawing.Point(700, 469)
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
        Me.gbContainer.Location = New System.Drawing.Point(10, 10)
        Me.gbContainer.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbContainer.Name = "gbContainer"
        Me.gbContainer.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbContainer.Size = New System.Drawing.Size(765, 94)
        Me.gbContainer.TabIndex = 31
        Me.gbContainer.TabStop = False
        Me.gbContainer.Text = "Container"
        '
        'pbContainerNameHelp1
        '
        Me.pbContainerNameHelp1.Image = CType(resources.GetObject("pbContainerNameHelp1.Image"), System.Drawing.Image)
        Me.pbContainerNameHelp1.Location = New System.Drawing.Point(730, 15)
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
        Me.cbParentContainer.Location = New System.Drawing.Point(162, 55)
        Me.cbParentContainer.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbParentContainer.Name = "cbParentContainer"
        Me.cbParentContainer.Size = New System.Drawing.Size(562, 26)
        Me.cbParentContainer.TabIndex = 2
        '
        'tbContainerName
        '
        Me.tbContainerName.Location = New System.Drawing.Point(162, 23)
        Me.tbContainerName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tbContainerName.Name = "tbContainerName"
        Me.tbContainerName.Size = New System.Drawing.Size(562, 26)
        Me.tbContainerName.TabIndex = 1
        '
        'lblCurrentPlatformFilter
        '
        Me.lblCurrentPlatformFilter.AutoSize = True
        Me.lblCurrentPlatformFilter.ForeColor = System.Drawing.Color.Red
        Me.lblCurrentPlatformFilter.Location = New System.Drawing.Point(221, 280)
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
        Me.lblContainerTypeFilter.Location = New System.Drawing.Point(221, 261)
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
        Me.lblModeFilter.Location = New System.Drawing.Point(221, 219)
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
        Me.lblVendorFilter.Location = New System.Drawing.Point(221, 240)
        Me.lblVendorFilter.Name = "lblVendorFilter"
        Me.lblVendorFilter.Size = New System.Drawing.Size(18, 19)
        Me.lblVendorFilter.TabIndex = 45
        Me.lblVendorFilter.Text = "0"
        Me.lblVendorFilter.Visible = False
        '
        'gbContainerAttributes
        '
        Me.gbContainerAttributes.Controls.Add(Me.cbRoot)
        Me.gbContainerAttributes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gbContainerAttributes.Location = New System.Drawing.Point(261, 464)
        Me.gbContainerAttributes.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbContainerAttributes.Name = "gbContainerAttributes"
        Me.gbContainerAttributes.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbContainerAttributes.Size = New System.Drawing.Size(292, 55)
        Me.gbContainerAttributes.TabIndex = 45
        Me.gbContainerAttributes.TabStop = False
        Me.gbContainerAttributes.Text = "Container Attributes"
        '
        'cbRoot
        '
        Me.cbRoot.AutoSize = True
        Me.cbRoot.Location = New System.Drawing.Point(10, 24)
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
        Me.gbOperationalConfigurationSelections.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gbOperationalConfigurationSelections.Location = New System.Drawing.Point(261, 112)
        Me.gbOperationalConfigurationSelections.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbOperationalConfigurationSelections.Name = "gbOperationalConfigurationSelections"
        Me.gbOperationalConfigurationSelections.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbOperationalConfigurationSelections.Size = New System.Drawing.Size(292, 344)
        Me.gbOperationalConfigurationSelections.TabIndex = 46
        Me.gbOperationalConfigurationSelections.TabStop = False
        Me.gbOperationalConfigurationSelections.Text = "Operational Configuration Selections"
        '
        'gbPctSnapShotReserve
        '
        Me.gbPctSnapShotReserve.Controls.Add(Me.clDefaultSnapshotReserve)
        Me.gbPctSnapShotReserve.Controls.Add(Me.lblPctSnapShotReserveSymbol)
        Me.gbPctSnapShotReserve.Controls.Add(Me.gcPctSnapShotReserve)
        Me.gbPctSnapShotReserve.Controls.Add(Me.gcKnobPctSnapShotReserve)
        Me.gbPctSnapShotReserve.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gbPctSnapShotReserve.Location = New System.Drawing.Point(10, 71)
        Me.gbPctSnapShotReserve.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbPctSnapShotReserve.Name = "gbPctSnapShotReserve"
        Me.gbPctSnapShotReserve.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbPctSnapShotReserve.Size = New System.Drawing.Size(276, 265)
        Me.gbPctSnapShotReserve.TabIndex = 29
        Me.gbPctSnapShotReserve.TabStop = False
        Me.gbPctSnapShotReserve.Text = "Snapshot Reserve"
        '
        'clDefaultSnapshotReserve
        '
        Me.clDefaultSnapshotReserve.Image = CType(resources.GetObject("clDefaultSnapshotReserve.Image"), System.Drawing.Image)
        Me.clDefaultSnapshotReserve.Location = New System.Drawing.Point(7, 177)
        Me.clDefaultSnapshotReserve.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.clDefaultSnapshotReserve.Name = "clDefaultSnapshotReserve"
        Me.clDefaultSnapshotReserve.Size = New System.Drawing.Size(32, 32)
        Me.clDefaultSnapshotReserve.TabIndex = 30
        '
        'lblPctSnapShotReserveSymbol
        '
        Me.lblPctSnapShotReserveSymbol.AutoSize = True
        Me.lblPctSnapShotReserveSymbol.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPctSnapShotReserveSymbol.Location = New System.Drawing.Point(213, 34)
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
        Me.gcPctSnapShotReserve.BackFrame.FrameWidth = 0.0!
        Me.gcPctSnapShotReserve.InternalBackgroundPaint = False
        Me.gcPctSnapShotReserve.Location = New System.Drawing.Point(103, 34)
        Me.gcPctSnapShotReserve.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcPctSnapShotReserve.Name = "gcPctSnapShotReserve"
        NumericIndicator1.BackColor = System.Drawing.Color.Transparent
        NumericIndicator1.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator1.BorderColor = System.Drawing.Color.Gainsboro
        NumericIndicator1.BorderWidth = 0
        NumericIndicator1.DecimalColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        NumericIndicator1.Decimals = 0
        NumericIndicator1.DigitColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        NumericIndicator1.Digits = 3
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
        NumericIndicator1.Value = 0.0R
        Me.gcPctSnapShotReserve.NumericIndicators.Add(NumericIndicator1)
        Me.gcPctSnapShotReserve.Size = New System.Drawing.Size(104, 32)
        Me.gcPctSnapShotReserve.TabIndex = 23
        InputValue1.Name = "Default"
        Me.gcPctSnapShotReserve.Values.Add(InputValue1)
        '
        'gcKnobPctSnapShotReserve
        '
        Me.gcKnobPctSnapShotReserve.BackColor = System.Drawing.Color.SteelBlue
        Me.gcKnobPctSnapShotReserve.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.gcKnobPctSnapShotReserve.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.gcKnobPctSnapShotReserve.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.gcKnobPctSnapShotReserve.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        Me.gcKnobPctSnapShotReserve.BackFrame.FrameWidth = 5.0!
        CircularGauge1.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        CircularGauge1.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        CircularGauge1.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.CustomCircular4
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
        Knob1.Width = 85.0!
        CircularGauge1.Knobs.Add(Knob1)
        CircularGauge1.Location.X = 0.0!
        CircularGauge1.Location.Y = 0.0!
        CircularGauge1.Name = "Default"
        CircularGauge1.PivotPoint.X = 50.0!
        CircularGauge1.PivotPoint.Y = 50.0!
        CircularRange1.BorderWidth = 0
        CircularRange1.DistanceFromScale = 0.0!
        CircularRange1.EndWidth = 10.0!
        CircularRange1.FillColor = System.Drawing.Color.Yellow
        CircularRange1.Name = "Red Range"
        CircularRange1.Placement = Dundas.Gauges.WinControl.Placement.Outside
        CircularRange1.StartValue = 80.0R
        CircularRange1.StartWidth = 10.0!
        CircularRange2.BorderWidth = 0
        CircularRange2.DistanceFromScale = 0.0!
        CircularRange2.EndValue = 80.0R
        CircularRange2.EndWidth = 10.0!
        CircularRange2.FillColor = System.Drawing.Color.Green
        CircularRange2.FillGradientEndColor = System.Drawing.Color.Green
        CircularRange2.Name = "Green Range"
        CircularRange2.Placement = Dundas.Gauges.WinControl.Placement.Outside
        CircularRange2.StartValue = 0.0R
        CircularRange2.StartWidth = 10.0!
        CircularGauge1.Ranges.Add(CircularRange1)
        CircularGauge1.Ranges.Add(CircularRange2)
        CircularScale1.FillColor = System.Drawing.Color.Transparent
        CircularScale1.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!)
        CircularScale1.LabelStyle.Placement = Dundas.Gauges.WinControl.Placement.Cross
        CircularScale1.MajorTickMark.Length = 24.0!
        CircularScale1.MajorTickMark.Placement = Dundas.Gauges.WinControl.Placement.Cross
        CircularScale1.MajorTickMark.Width = 1.0!
        CircularScale1.MinorTickMark.Length = 15.0!
        CircularScale1.MinorTickMark.Placement = Dundas.Gauges.WinControl.Placement.Cross
        CircularScale1.MinorTickMark.Width = 1.0!
        CircularScale1.Name = "Default"
        CircularScale1.Radius = 31.0!
        CircularScale1.Width = 10.0!
        CircularGauge1.Scales.Add(CircularScale1)
        CircularGauge1.Size.Height = 100.0!
        CircularGauge1.Size.Width = 100.0!
        Me.gcKnobPctSnapShotReserve.CircularGauges.Add(CircularGauge1)
        Me.gcKnobPctSnapShotReserve.InternalBackgroundPaint = False
        GaugeLabel1.BackColor = System.Drawing.Color.Empty
        GaugeLabel1.BackGradientEndColor = System.Drawing.Color.Empty
        GaugeLabel1.Location.X = 26.0!
        GaugeLabel1.Location.Y = 47.0!
        GaugeLabel1.Name = "Label1"
        GaugeLabel1.Parent = "CircularGauges.Default"
        GaugeLabel1.Size.Height = 6.0!
        GaugeLabel1.Size.Width = 12.0!
        GaugeLabel1.TextAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.gcKnobPctSnapShotReserve.Labels.Add(GaugeLabel1)
        Me.gcKnobPctSnapShotReserve.Location = New System.Drawing.Point(43, 74)
        Me.gcKnobPctSnapShotReserve.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcKnobPctSnapShotReserve.Name = "gcKnobPctSnapShotReserve"
        Me.gcKnobPctSnapShotReserve.Size = New System.Drawing.Size(204, 183)
        Me.gcKnobPctSnapShotReserve.TabIndex = 15
        InputValue2.Name = "Default"
        Me.gcKnobPctSnapShotReserve.Values.Add(InputValue2)
        '
        'lblPctFSReserve
        '
        Me.lblPctFSReserve.AutoSize = True
        Me.lblPctFSReserve.Location = New System.Drawing.Point(13, 38)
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
        Me.gcPctFSReserve.BackFrame.FrameWidth = 0.0!
        Me.gcPctFSReserve.InternalBackgroundPaint = False
        Me.gcPctFSReserve.Location = New System.Drawing.Point(113, 28)
        Me.gcPctFSReserve.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcPctFSReserve.Name = "gcPctFSReserve"
        NumericIndicator2.BackColor = System.Drawing.Color.Transparent
        NumericIndicator2.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator2.BorderColor = System.Drawing.Color.Gainsboro
        NumericIndicator2.BorderWidth = 0
        NumericIndicator2.DecimalColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        NumericIndicator2.Decimals = 0
        NumericIndicator2.DigitColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        NumericIndicator2.Digits = 3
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
        NumericIndicator2.Value = 0.0R
        Me.gcPctFSReserve.NumericIndicators.Add(NumericIndicator2)
        Me.gcPctFSReserve.Size = New System.Drawing.Size(104, 32)
        Me.gcPctFSReserve.TabIndex = 23
        InputValue3.Name = "Default"
        Me.gcPctFSReserve.Values.Add(InputValue3)
        '
        'lblPctFSReserveSymbol
        '
        Me.lblPctFSReserveSymbol.AutoSize = True
        Me.lblPctFSReserveSymbol.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPctFSReserveSymbol.Location = New System.Drawing.Point(223, 28)
        Me.lblPctFSReserveSymbol.Name = "lblPctFSReserveSymbol"
        Me.lblPctFSReserveSymbol.Size = New System.Drawing.Size(39, 31)
        Me.lblPctFSReserveSymbol.TabIndex = 28
        Me.lblPctFSReserveSymbol.Text = "%"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Location = New System.Drawing.Point(579, 399)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(244, 18)
        Me.Label11.TabIndex = 51
        Me.Label11.Text = "STILL UNDER DEVELOPMENT"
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
        Me.gcNetUsable.BackFrame.FrameWidth = 0.0!
        Me.gcNetUsable.InternalBackgroundPaint = False
        Me.gcNetUsable.Location = New System.Drawing.Point(7, 214)
        Me.gcNetUsable.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcNetUsable.Name = "gcNetUsable"
        NumericIndicator3.BackColor = System.Drawing.Color.Transparent
        NumericIndicator3.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator3.BorderColor = System.Drawing.Color.Gainsboro
        NumericIndicator3.BorderWidth = 0
        NumericIndicator3.DecimalColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        NumericIndicator3.Decimals = 4
        NumericIndicator3.DigitColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        NumericIndicator3.Digits = 8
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
        NumericIndicator3.Value = 0.0R
        Me.gcNetUsable.NumericIndicators.Add(NumericIndicator3)
        Me.gcNetUsable.Size = New System.Drawing.Size(202, 32)
        Me.gcNetUsable.TabIndex = 47
        InputValue4.Name = "Default"
        Me.gcNetUsable.Values.Add(InputValue4)
        '
        'lblNet
        '
        Me.lblNet.AutoSize = True
        Me.lblNet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNet.Location = New System.Drawing.Point(7, 194)
        Me.lblNet.Name = "lblNet"
        Me.lblNet.Size = New System.Drawing.Size(125, 17)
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
        Me.gbCapacityAllocations.Controls.Add(Me.Label12)
        Me.gbCapacityAllocations.Controls.Add(Me.lblMaximumCapacity)
        Me.gbCapacityAllocations.Controls.Add(Me.gcMaximumCapacity)
        Me.gbCapacityAllocations.Controls.Add(Me.gcNetUsable)
        Me.gbCapacityAllocations.Controls.Add(Me.lblNet)
        Me.gbCapacityAllocations.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gbCapacityAllocations.Location = New System.Drawing.Point(559, 117)
        Me.gbCapacityAllocations.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbCapacityAllocations.Name = "gbCapacityAllocations"
        Me.gbCapacityAllocations.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbCapacityAllocations.Size = New System.Drawing.Size(216, 254)
        Me.gbCapacityAllocations.TabIndex = 46
        Me.gbCapacityAllocations.TabStop = False
        Me.gbCapacityAllocations.Text = "Capacity Allocations"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Red
        Me.Label12.Location = New System.Drawing.Point(-3, 148)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(244, 18)
        Me.Label12.TabIndex = 52
        Me.Label12.Text = "STILL UNDER DEVELOPMENT"
        '
        'lblMaximumCapacity
        '
        Me.lblMaximumCapacity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        CircularGauge2.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.CustomSemiCircularN2
        CircularGauge2.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        CircularGauge2.Location.X = 0.0!
        CircularGauge2.Location.Y = 0.0!
        CircularGauge2.Name = "Default"
        CircularGauge2.PivotPoint.X = 50.0!
        CircularGauge2.PivotPoint.Y = 78.0!
        CircularPointer1.Name = "Default"
        CircularPointer1.Width = 5.0!
        CircularGauge2.Pointers.Add(CircularPointer1)
        CircularRange3.Name = "MaxLimit"
        CircularRange3.StartValue = 0.0R
        CircularGauge2.Ranges.Add(CircularRange3)
        CircularScale2.Name = "Default"
        CircularScale2.Radius = 60.0!
        CircularScale2.StartAngle = 90.0!
        CircularScale2.SweepAngle = 180.0!
        CircularGauge2.Scales.Add(CircularScale2)
        CircularGauge2.Size.Height = 100.0!
        CircularGauge2.Size.Width = 100.0!
        Me.gcMaximumCapacity.CircularGauges.Add(CircularGauge2)
        Me.gcMaximumCapacity.InternalBackgroundPaint = False
        Me.gcMaximumCapacity.Location = New System.Drawing.Point(7, 62)
        Me.gcMaximumCapacity.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcMaximumCapacity.Name = "gcMaximumCapacity"
        Me.gcMaximumCapacity.Size = New System.Drawing.Size(202, 105)
        Me.gcMaximumCapacity.TabIndex = 47
        InputValue5.Name = "Default"
        Me.gcMaximumCapacity.Values.Add(InputValue5)
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(156, 28)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(49, 32)
        Me.Label10.TabIndex = 39
        Me.Label10.Text = "TB"
        '
        'clCapacityDown
        '
        Me.clCapacityDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clCapacityDown.ForeColor = System.Drawing.Color.Black
        Me.clCapacityDown.Image = CType(resources.GetObject("clCapacityDown.Image"), System.Drawing.Image)
        Me.clCapacityDown.Location = New System.Drawing.Point(157, 281)
        Me.clCapacityDown.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.clCapacityDown.Name = "clCapacityDown"
        Me.clCapacityDown.Size = New System.Drawing.Size(52, 52)
        Me.clCapacityDown.TabIndex = 38
        Me.clCapacityDown.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'clCapacityUp
        '
        Me.clCapacityUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clCapacityUp.ForeColor = System.Drawing.Color.Black
        Me.clCapacityUp.Image = CType(resources.GetObject("clCapacityUp.Image"), System.Drawing.Image)
        Me.clCapacityUp.Location = New System.Drawing.Point(157, 213)
        Me.clCapacityUp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.clCapacityUp.Name = "clCapacityUp"
        Me.clCapacityUp.Size = New System.Drawing.Size(52, 52)
        Me.clCapacityUp.TabIndex = 37
        Me.clCapacityUp.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'gcLinearCapacity
        '
        Me.gcLinearCapacity.BackColor = System.Drawing.SystemColors.Control
        Me.gcLinearCapacity.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.gcLinearCapacity.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.gcLinearCapacity.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.gcLinearCapacity.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        Me.gcLinearCapacity.BackFrame.FrameWidth = 5.0!
        Me.gcLinearCapacity.InternalBackgroundPaint = False
        LinearGauge1.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        LinearGauge1.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        LinearGauge1.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        LinearGauge1.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        LinearGauge1.BackFrame.FrameWidth = 5.0!
        LinearGauge1.Location.X = 0.0!
        LinearGauge1.Location.Y = 0.0!
        LinearGauge1.Name = "GalleryGauge"
        LinearGauge1.Orientation = Dundas.Gauges.WinControl.GaugeOrientation.Vertical
        LinearPointer1.FillColor = System.Drawing.Color.LightGreen
        LinearPointer1.FillGradientType = Dundas.Gauges.WinControl.GradientType.None
        LinearPointer1.Name = "Default"
        LinearPointer1.ThermometerBackColor = System.Drawing.Color.Empty
        LinearPointer1.ThermometerBackGradientEndColor = System.Drawing.Color.Empty
        LinearGauge1.Pointers.Add(LinearPointer1)
        LinearScale1.BorderWidth = 1
        LinearScale1.FillColor = System.Drawing.Color.White
        LinearScale1.FillGradientEndColor = System.Drawing.Color.Black
        LinearScale1.Interval = 100.0R
        LinearScale1.LabelStyle.TextColor = System.Drawing.Color.White
        LinearScale1.MajorTickMark.FillColor = System.Drawing.Color.White
        LinearScale1.MajorTickMark.Width = 3.0!
        LinearScale1.Maximum = 1000.0R
        LinearScale1.MinorTickMark.FillColor = System.Drawing.Color.White
        LinearScale1.MinorTickMark.Width = 2.0!
        LinearScale1.Name = "Default"
        LinearScale1.Width = 3.0!
        LinearGauge1.Scales.Add(LinearScale1)
        LinearGauge1.Size.Height = 100.0!
        LinearGauge1.Size.Width = 100.0!
        Me.gcLinearCapacity.LinearGauges.Add(LinearGauge1)
        Me.gcLinearCapacity.Location = New System.Drawing.Point(10, 71)
        Me.gcLinearCapacity.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcLinearCapacity.Name = "gcLinearCapacity"
        Me.gcLinearCapacity.Size = New System.Drawing.Size(140, 328)
        Me.gcLinearCapacity.TabIndex = 36
        InputValue6.Name = "Default"
        Me.gcLinearCapacity.Values.Add(InputValue6)
        '
        'gcCapacity
        '
        Me.gcCapacity.BackColor = System.Drawing.Color.CornflowerBlue
        Me.gcCapacity.BackFrame.BackColor = System.Drawing.Color.Black
        Me.gcCapacity.BackFrame.BackGradientEndColor = System.Drawing.Color.White
        Me.gcCapacity.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.gcCapacity.BackFrame.BorderColor = System.Drawing.Color.Gainsboro
        Me.gcCapacity.BackFrame.BorderWidth = 2
        Me.gcCapacity.BackFrame.FrameColor = System.Drawing.Color.DarkGray
        Me.gcCapacity.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.gcCapacity.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.gcCapacity.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.gcCapacity.BackFrame.FrameWidth = 0.0!
        Me.gcCapacity.InternalBackgroundPaint = False
        Me.gcCapacity.Location = New System.Drawing.Point(10, 28)
        Me.gcCapacity.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcCapacity.Name = "gcCapacity"
        NumericIndicator4.BackColor = System.Drawing.Color.Transparent
        NumericIndicator4.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator4.BorderColor = System.Drawing.Color.Gainsboro
        NumericIndicator4.BorderWidth = 0
        NumericIndicator4.DecimalColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        NumericIndicator4.Decimals = 0
        NumericIndicator4.DigitColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        NumericIndicator4.Digits = 4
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
        NumericIndicator4.Value = 0.0R
        Me.gcCapacity.NumericIndicators.Add(NumericIndicator4)
        Me.gcCapacity.Size = New System.Drawing.Size(140, 35)
        Me.gcCapacity.TabIndex = 35
        InputValue7.Name = "Default"
        Me.gcCapacity.Values.Add(InputValue7)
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
        Me.GaugeContainer1.BackFrame.FrameWidth = 0.0!
        Me.GaugeContainer1.InternalBackgroundPaint = False
        Me.GaugeContainer1.Location = New System.Drawing.Point(18, 19)
        Me.GaugeContainer1.Name = "GaugeContainer1"
        NumericIndicator5.BackColor = System.Drawing.Color.Transparent
        NumericIndicator5.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator5.BorderWidth = 0
        NumericIndicator5.DecimalColor = System.Drawing.Color.DarkGreen
        NumericIndicator5.Decimals = 0
        NumericIndicator5.DigitColor = System.Drawing.Color.MidnightBlue
        NumericIndicator5.Digits = 4
        NumericIndicator5.LedDimColor = System.Drawing.Color.Empty
        NumericIndicator5.Location.X = 0.0!
        NumericIndicator5.Location.Y = 0.0!
        NumericIndicator5.Name = "Indicator1"
        NumericIndicator5.Parent = ""
        NumericIndicator5.ShowLeadingZeros = False
        NumericIndicator5.Size.Height = 99.0!
        NumericIndicator5.Size.Width = 99.0!
        NumericIndicator5.Value = 0.0R
        Me.GaugeContainer1.NumericIndicators.Add(NumericIndicator5)
        Me.GaugeContainer1.Size = New System.Drawing.Size(109, 26)
        Me.GaugeContainer1.TabIndex = 24
        InputValue8.Name = "Default"
        Me.GaugeContainer1.Values.Add(InputValue8)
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
        Me.GaugeContainer2.BackFrame.FrameWidth = 5.0!
        Me.GaugeContainer2.InternalBackgroundPaint = False
        LinearGauge2.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        LinearGauge2.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        LinearGauge2.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        LinearGauge2.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        LinearGauge2.BackFrame.FrameWidth = 5.0!
        LinearGauge2.Location.X = 0.0!
        LinearGauge2.Location.Y = 0.0!
        LinearGauge2.Name = "Default"
        LinearGauge2.Orientation = Dundas.Gauges.WinControl.GaugeOrientation.Vertical
        LinearPointer2.FillColor = System.Drawing.Color.LightGreen
        LinearPointer2.FillGradientType = Dundas.Gauges.WinControl.GradientType.None
        LinearPointer2.MarkerLength = 35.0!
        LinearPointer2.Name = "Default"
        LinearPointer2.ThermometerBackColor = System.Drawing.Color.Empty
        LinearPointer2.ThermometerBackGradientEndColor = System.Drawing.Color.Empty
        LinearPointer2.Width = 18.0!
        LinearGauge2.Pointers.Add(LinearPointer2)
        LinearScale2.BorderWidth = 1
        LinearScale2.FillColor = System.Drawing.Color.White
        LinearScale2.FillGradientEndColor = System.Drawing.Color.Black
        LinearScale2.LabelStyle.TextColor = System.Drawing.Color.White
        LinearScale2.MajorTickMark.FillColor = System.Drawing.Color.White
        LinearScale2.MajorTickMark.Width = 3.0!
        LinearScale2.Maximum = 20.0R
        LinearScale2.MinorTickMark.FillColor = System.Drawing.Color.White
        LinearScale2.MinorTickMark.Width = 2.0!
        LinearScale2.Name = "Default"
        LinearScale2.Width = 3.0!
        LinearGauge2.Scales.Add(LinearScale2)
        LinearGauge2.Size.Height = 100.0!
        LinearGauge2.Size.Width = 100.0!
        Me.GaugeContainer2.LinearGauges.Add(LinearGauge2)
        Me.GaugeContainer2.Location = New System.Drawing.Point(18, 84)
        Me.GaugeContainer2.Name = "GaugeContainer2"
        Me.GaugeContainer2.Size = New System.Drawing.Size(65, 142)
        Me.GaugeContainer2.TabIndex = 25
        InputValue9.Name = "Default"
        Me.GaugeContainer2.Values.Add(InputValue9)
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
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(14, 26)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(114, 17)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Text = "Root (Platform OS)"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(62, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(13, 13)
        Me.Label1.TabIndex = 43
        Me.Label1.Text = "0"
        Me.Label1.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(43, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(13, 13)
        Me.Label2.TabIndex = 45
        Me.Label2.Text = "0"
        Me.Label2.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(16, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(13, 13)
        Me.Label3.TabIndex = 44
        Me.Label3.Text = "0"
        Me.Label3.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(89, 80)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(13, 13)
        Me.Label5.TabIndex = 42
        Me.Label5.Text = "0"
        Me.Label5.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.lblCurrentPlatformFilter)
        Me.GroupBox1.Controls.Add(Me.lblContainerTypeFilter)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.lblVendorFilter)
        Me.GroupBox1.Controls.Add(Me.gcCapacity)
        Me.GroupBox1.Controls.Add(Me.lblModeFilter)
        Me.GroupBox1.Controls.Add(Me.clCapacityDown)
        Me.GroupBox1.Controls.Add(Me.gcLinearCapacity)
        Me.GroupBox1.Controls.Add(Me.clCapacityUp)
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(10, 112)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(245, 407)
        Me.GroupBox1.TabIndex = 48
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Allocate Capacity to Container"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(152, 110)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(136, 47)
        Me.Label6.TabIndex = 50
        Me.Label6.Text = "STILL UNDER DEVELOPMENT"
        '
        'lblTotalHotSpares
        '
        Me.lblTotalHotSpares.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalHotSpares.ForeColor = System.Drawing.Color.Red
        Me.lblTotalHotSpares.Location = New System.Drawing.Point(588, 417)
        Me.lblTotalHotSpares.Name = "lblTotalHotSpares"
        Me.lblTotalHotSpares.Size = New System.Drawing.Size(170, 53)
        Me.lblTotalHotSpares.TabIndex = 49
        Me.lblTotalHotSpares.Text = "STILL UNDER DEVELOPMENT"
        '
        'frmAddContainer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(785, 527)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.lblTotalHotSpares)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.gbCapacityAllocations)
        Me.Controls.Add(Me.gbOperationalConfigurationSelections)
        Me.Controls.Add(Me.gbContainerAttributes)
        Me.Controls.Add(Me.gbContainer)
        Me.Controls.Add(Me.btCancel)
        Me.Controls.Add(Me.btOK)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddContainer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add Container"
        Me.gbContainer.ResumeLayout(False)
        Me.gbContainer.PerformLayout()
        CType(Me.pbContainerNameHelp1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbNameWarning, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbContainerAttributes.ResumeLayout(False)
        Me.gbContainerAttributes.PerformLayout()
        Me.gbOperationalConfigurationSelections.ResumeLayout(False)
        Me.gbOperationalConfigurationSelections.PerformLayout()
        Me.gbPctSnapShotReserve.ResumeLayout(False)
        Me.gbPctSnapShotReserve.PerformLayout()
        CType(Me.clDefaultSnapshotReserve, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcPctSnapShotReserve, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcKnobPctSnapShotReserve, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcPctFSReserve, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcNetUsable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbCapacityAllocations.ResumeLayout(False)
        Me.gbCapacityAllocations.PerformLayout()
        CType(Me.gcMaximumCapacity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clCapacityDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clCapacityUp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcLinearCapacity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcCapacity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CommandLink1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CommandLink2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GaugeContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CommandLink3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CommandLink4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btOK As System.Windows.Forms.Button
    Friend WithEvents btCancel As System.Windows.Forms.Button
    Friend WithEvents gbContainer As System.Windows.Forms.GroupBox
    Friend WithEvents tbContainerName As System.Windows.Forms.TextBox

    Friend WithEvents lblCurrentPlatformFilter As System.Windows.Forms.Label
    Friend WithEvents lblContainerTypeFilter As System.Windows.Forms.Label
    Friend WithEvents lblModeFilter As System.Windows.Forms.Label
    Friend WithEvents gbContainerAttributes As System.Windows.Forms.GroupBox
    Friend WithEvents cbRoot As System.Windows.Forms.CheckBox
    Friend WithEvents gbOperationalConfigurationSelections As System.Windows.Forms.GroupBox
    Friend WithEvents lblPctFSReserve As System.Windows.Forms.Label
    Friend WithEvents gcPctFSReserve As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents lblPctFSReserveSymbol As System.Windows.Forms.Label
    Friend WithEvents gbPctSnapShotReserve As System.Windows.Forms.GroupBox
    Friend WithEvents clDefaultSnapshotReserve As ICreate.Controls.Bars.CommandLink
    Friend WithEvents lblPctSnapShotReserveSymbol As System.Windows.Forms.Label
    Friend WithEvents gcPctSnapShotReserve As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents gcKnobPctSnapShotReserve As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents cbParentContainer As System.Windows.Forms.ComboBox
    Friend WithEvents lbContainerName As System.Windows.Forms.Label
    Friend WithEvents lbParentContainer As System.Windows.Forms.Label
    Friend WithEvents lblVendorFilter As System.Windows.Forms.Label
    Friend WithEvents gcNetUsable As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents lblNet As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents pbNameWarning As System.Windows.Forms.PictureBox
    Friend WithEvents pbContainerNameHelp1 As System.Windows.Forms.PictureBox
    Friend WithEvents gbCapacityAllocations As System.Windows.Forms.GroupBox
    Friend WithEvents lblMaximumCapacity As System.Windows.Forms.Label
    Friend WithEvents gcMaximumCapacity As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GaugeContainer1 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents CommandLink1 As ICreate.Controls.Bars.CommandLink
    Friend WithEvents CommandLink2 As ICreate.Controls.Bars.CommandLink
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GaugeContainer2 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents CommandLink3 As ICreate.Controls.Bars.CommandLink
    Friend WithEvents CommandLink4 As ICreate.Controls.Bars.CommandLink
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents clCapacityDown As ICreate.Controls.Bars.CommandLink
    Friend WithEvents clCapacityUp As ICreate.Controls.Bars.CommandLink
    Friend WithEvents gcLinearCapacity As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents gcCapacity As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblTotalHotSpares As System.Windows.Forms.Label
End Class
