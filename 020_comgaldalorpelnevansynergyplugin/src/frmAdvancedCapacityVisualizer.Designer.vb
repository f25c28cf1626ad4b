Partial Class frmAdvancedCapacityVisualizer
    Inherits com.galdalor.pelnevan.synergy.pluginAPI.SynergyForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAdvancedCapacityVisualizer))
        Dim ChartArea1 As Dundas.Charting.WinControl.ChartArea = New Dundas.Charting.WinControl.ChartArea
        Dim ChartArea2 As Dundas.Charting.WinControl.ChartArea = New Dundas.Charting.WinControl.ChartArea
        Dim ChartArea3 As Dundas.Charting.WinControl.ChartArea = New Dundas.Charting.WinControl.ChartArea
        Dim ChartArea4 As Dundas.Charting.WinControl.ChartArea = New Dundas.Charting.WinControl.ChartArea
        Dim Legend1 As Dundas.Charting.WinControl.Legend = New Dundas.Charting.WinControl.Legend
        Dim Series1 As Dundas.Charting.WinControl.Series = New Dundas.Charting.WinControl.Series
        Dim DataPoint1 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 0)
        Dim DataPoint15 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 0)
        Dim DataPoint16 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 0)
        Dim DataPoint17 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 0)
        Dim Series2 As Dundas.Charting.WinControl.Series = New Dundas.Charting.WinControl.Series
        Dim DataPoint2 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 0)
        Dim DataPoint3 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 0)
        Dim DataPoint4 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 0)
        Dim DataPoint5 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 0)
        Dim Series3 As Dundas.Charting.WinControl.Series = New Dundas.Charting.WinControl.Series
        Dim DataPoint6 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 0)
        Dim DataPoint8 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 0)
        Dim DataPoint9 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 0)
        Dim DataPoint10 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 0)
        Dim Series4 As Dundas.Charting.WinControl.Series = New Dundas.Charting.WinControl.Series
        Dim DataPoint7 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 0)
        Dim DataPoint11 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 0)
        Dim DataPoint12 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 0)
        Dim DataPoint13 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 0)
        Dim Title1 As Dundas.Charting.WinControl.Title = New Dundas.Charting.WinControl.Title
        Dim Title2 As Dundas.Charting.WinControl.Title = New Dundas.Charting.WinControl.Title
        Dim Title3 As Dundas.Charting.WinControl.Title = New Dundas.Charting.WinControl.Title
        Dim Title4 As Dundas.Charting.WinControl.Title = New Dundas.Charting.WinControl.Title
        Dim Title5 As Dundas.Charting.WinControl.Title = New Dundas.Charting.WinControl.Title
        Dim LinearGauge2 As Dundas.Gauges.WinControl.LinearGauge = New Dundas.Gauges.WinControl.LinearGauge
        Dim LinearPointer3 As Dundas.Gauges.WinControl.LinearPointer = New Dundas.Gauges.WinControl.LinearPointer
        Dim LinearScale2 As Dundas.Gauges.WinControl.LinearScale = New Dundas.Gauges.WinControl.LinearScale
        Dim InputValue1 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim NumericIndicator2 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
        Dim InputValue2 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim NumericIndicator3 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
        Dim InputValue3 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim NumericIndicator4 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
        Dim InputValue4 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim LinearGauge1 As Dundas.Gauges.WinControl.LinearGauge = New Dundas.Gauges.WinControl.LinearGauge
        Dim LinearPointer1 As Dundas.Gauges.WinControl.LinearPointer = New Dundas.Gauges.WinControl.LinearPointer
        Dim LinearScale1 As Dundas.Gauges.WinControl.LinearScale = New Dundas.Gauges.WinControl.LinearScale
        Dim InputValue5 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim NumericIndicator5 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
        Dim InputValue6 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim NumericIndicator6 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
        Dim InputValue7 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.cgpnlLUNProvisioning = New ICreate.Controls.Bars.CollapsingGroupPanel
        Me.clAddMetaLUN = New ICreate.Controls.Bars.CommandLink
        Me.clAddLUN = New ICreate.Controls.Bars.CommandLink
        Me.cgpnlFlexibleProvisioning = New ICreate.Controls.Bars.CollapsingGroupPanel
        Me.clAddTraditionalVol = New ICreate.Controls.Bars.CommandLink
        Me.clAddFlexVol = New ICreate.Controls.Bars.CommandLink
        Me.clAddAggregate = New ICreate.Controls.Bars.CommandLink
        Me.cgpnlDisks = New ICreate.Controls.Bars.CollapsingGroupPanel
        Me.clAddSATA = New ICreate.Controls.Bars.CommandLink
        Me.clAddSAS = New ICreate.Controls.Bars.CommandLink
        Me.clAddFibreChannel = New ICreate.Controls.Bars.CommandLink
        Me.cgpnlPlatforms = New ICreate.Controls.Bars.CollapsingGroupPanel
        Me.clAddPlatform = New ICreate.Controls.Bars.CommandLink
        Me.ButtonBar1 = New ICreate.Controls.Bars.ButtonBar
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.Workbench = New System.Windows.Forms.TabPage
        Me.pbWorkbenchHelp1 = New System.Windows.Forms.PictureBox
        Me.tvAdvancedCapacityVisualizer = New System.Windows.Forms.TreeView
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ButtonBar2 = New ICreate.Controls.Bars.ButtonBar
        Me.DiskDriveProvisioningView = New System.Windows.Forms.TabPage
        Me.lblSATADiskDrives = New System.Windows.Forms.Label
        Me.lvSATADiskDrives = New System.Windows.Forms.ListView
        Me.lblSASDiskDrives = New System.Windows.Forms.Label
        Me.lvSASDiskDrives = New System.Windows.Forms.ListView
        Me.lblFibreChannelDiskDrives = New System.Windows.Forms.Label
        Me.lvFibreChannelDiskDrives = New System.Windows.Forms.ListView
        Me.FlexibleProvisioningView = New System.Windows.Forms.TabPage
        Me.lblFlexVols = New System.Windows.Forms.Label
        Me.lvFlexVols = New System.Windows.Forms.ListView
        Me.lblAggregates = New System.Windows.Forms.Label
        Me.lvAggregates = New System.Windows.Forms.ListView
        Me.lblTraditionalVols = New System.Windows.Forms.Label
        Me.lvTraditionalVols = New System.Windows.Forms.ListView
        Me.LUNProvisioningView = New System.Windows.Forms.TabPage
        Me.lblLUNs = New System.Windows.Forms.Label
        Me.lvLUNs = New System.Windows.Forms.ListView
        Me.lblMetaLUNs = New System.Windows.Forms.Label
        Me.lvMetaLUNs = New System.Windows.Forms.ListView
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.DiskDriveAllocations = New System.Windows.Forms.TabPage
        Me.chartDriveAllocations = New Dundas.Charting.WinControl.Chart
        Me.Label7 = New System.Windows.Forms.Label
        Me.gcMaximumDisk = New Dundas.Gauges.WinControl.GaugeContainer
        Me.gcDiskDrivesPercent = New Dundas.Gauges.WinControl.GaugeContainer
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.gcDiskDrivesUsed = New Dundas.Gauges.WinControl.GaugeContainer
        Me.Label1 = New System.Windows.Forms.Label
        Me.gcDiskDrivesMax = New Dundas.Gauges.WinControl.GaugeContainer
        Me.CapacityAllocations = New System.Windows.Forms.TabPage
        Me.lblTotalHotSpares = New System.Windows.Forms.Label
        Me.gcMaximumCapacity = New Dundas.Gauges.WinControl.GaugeContainer
        Me.Label2 = New System.Windows.Forms.Label
        Me.gcNetUsable = New Dundas.Gauges.WinControl.GaugeContainer
        Me.lblNet = New System.Windows.Forms.Label
        Me.gcCapacity = New Dundas.Gauges.WinControl.GaugeContainer
        Me.mnuWorkbench = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuWorkbenchPlatforms = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuWorkbenchPlatformsAddPlatform = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuWorkbenchCut = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuWorkbenchCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuWorkbenchPaste = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuWorkbenchDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDisks = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuDisksAddOneDisk = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDisksResizeDiskPool = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDisksCut = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCopySolution = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPasteSolution = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDeleteSolution = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPlatforms = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuPlatformsDisks = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPlatformsDisksAddFibreChannelDisk = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPlatformsDisksAddSASDisk = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPlatformsDisksAddSATADisk = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPlatformsProvisioning = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPlatformsProvisioningAddTraditionalVol = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPlatformsProvisioningAddAggregate = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPlatformsProvisioningAddFlexVol = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPlatformsLUNProvisioning = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPlatformsLUNProvisioningAddLUN = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPlatformsLUNProvisioningAddMetaLUN = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPlatformsCut = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPlatformsCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPlatformsPaste = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPlatformsDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPlatformsConvert = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFibreChannelDiskPools = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuFibreChannelDiskPoolsAddFibreChannelDisk = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFibreChannelDiskPoolsCut = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFibreChannelDiskPoolsCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFibreChannelDiskPoolsPaste = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFibreChannelDiskPoolsDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSASDiskPools = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuSASDiskPoolsAddSASDisk = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSASDiskPoolsCut = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSASDiskPoolsCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSASDiskPoolsPaste = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSASDiskPoolsDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSATADiskPools = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuSATADiskPoolsAddSATADisk = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSATADiskPoolsCut = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSATADiskPoolsCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSATADiskPoolsPaste = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSATADiskPoolsDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTraditionalVols = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuTraditionalVolsProvisioning = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTraditionalVolsProvisioningAddTraditionalVol = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAggregates = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuAggregatesFlexibleProvisioning = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAggregatesFlexibleProvisioningAddAggregate = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSpecificFlexVol = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuSpecificFlexVolLUNProvisioning = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSpecificFlexVolResizeFlexVol = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSpecificFlexVolCutFlexVol = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSpecificFlexVolCopyFlexVol = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSpecificFlexVolPasteFlexVol = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSpecificFlexVolDeleteFlexVol = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMetaLUNs = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuMetaLUNLUNProvisioning = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSpecificLUN = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuSpecificLUNResizeLUN = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSpecificLUNCutLUN = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSpecificLUNCopyLUN = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSpecificLUNPasteLUN = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSpecificLUNDeleteLUN = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSpecificAggregate = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuSpecificAggregateFlexibleProvisioning = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSpecificAggregateFlexibleProvisioningAddFlexVol = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSpecificAggregateResizeAggregate = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSpecificAggregateCutAggregate = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSpecificAggregateCopyAggregate = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSpecificAggregatePasteAggregate = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSpecificAggregateDeleteAggregate = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSpecificMetaLUN = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuSpecificMetaLUNLUNProvisioning = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSpecificMetaLUNLUNProvisioningAddLUN = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSpecificMetaLUNCutMetaLUN = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSpecificMetaLUNCopyMetaLUN = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSpecificMetaLUNPasteMetaLUN = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSpecificMetaLUNDeleteMetaLUN = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSpecificTraditionalVol = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuSpecificTraditionalVolLUNProvisioning = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSpecificTraditionalVolLUNProvisioningAddLUN = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSpecificTraditionalVolResizeTraditionalVol = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSpecificTraditionalVolCutTraditionalVol = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSpecificTraditionalVolCopyTraditionalVol = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSpecificTraditionalVolPasteTraditionalVol = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSpecificTraditionalVolDeleteTraditionalVol = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLuns = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuLunsLUNProvisioning = New System.Windows.Forms.ToolStripMenuItem
        Me.bbPrint = New ICreate.Controls.Bars.ButtonBarButton
        Me.bbExportToXML = New ICreate.Controls.Bars.ButtonBarButton
        Me.bbCopyToMyPortfolio = New ICreate.Controls.Bars.ButtonBarButton
        Me.mnuSpecificFlexVolLUNProvisioningAddLUN = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMetaLUNLUNProvisioningAddMetaLUN = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLunsLUNProvisioningAddLUN = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPlatformsLUNProvisioningAddLUN2 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPlatformsLUNProvisioningAddMetaLUN2 = New System.Windows.Forms.ToolStripMenuItem
        Me.bbClose = New ICreate.Controls.Bars.ButtonBarButton
        Me.bbCollapseTree = New ICreate.Controls.Bars.ButtonBarButton
        Me.bbExpandAll = New ICreate.Controls.Bars.ButtonBarButton
        Me.Panel2.SuspendLayout()
        CType(Me.cgpnlLUNProvisioning, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cgpnlLUNProvisioning.SuspendLayout()
        CType(Me.clAddMetaLUN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clAddLUN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cgpnlFlexibleProvisioning, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cgpnlFlexibleProvisioning.SuspendLayout()
        CType(Me.clAddTraditionalVol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clAddFlexVol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clAddAggregate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cgpnlDisks, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cgpnlDisks.SuspendLayout()
        CType(Me.clAddSATA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clAddSAS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clAddFibreChannel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cgpnlPlatforms, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cgpnlPlatforms.SuspendLayout()
        CType(Me.clAddPlatform, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.Workbench.SuspendLayout()
        CType(Me.pbWorkbenchHelp1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DiskDriveProvisioningView.SuspendLayout()
        Me.FlexibleProvisioningView.SuspendLayout()
        Me.LUNProvisioningView.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.DiskDriveAllocations.SuspendLayout()
        CType(Me.chartDriveAllocations, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcMaximumDisk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcDiskDrivesPercent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcDiskDrivesUsed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcDiskDrivesMax, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CapacityAllocations.SuspendLayout()
        CType(Me.gcMaximumCapacity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcNetUsable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcCapacity, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuWorkbench.SuspendLayout()
        Me.mnuDisks.SuspendLayout()
        Me.mnuPlatforms.SuspendLayout()
        Me.mnuFibreChannelDiskPools.SuspendLayout()
        Me.mnuSASDiskPools.SuspendLayout()
        Me.mnuSATADiskPools.SuspendLayout()
        Me.mnuTraditionalVols.SuspendLayout()
        Me.mnuAggregates.SuspendLayout()
        Me.mnuSpecificFlexVol.SuspendLayout()
        Me.mnuMetaLUNs.SuspendLayout()
        Me.mnuSpecificLUN.SuspendLayout()
        Me.mnuSpecificAggregate.SuspendLayout()
        Me.mnuSpecificMetaLUN.SuspendLayout()
        Me.mnuSpecificTraditionalVol.SuspendLayout()
        Me.mnuLuns.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 32767
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.ReshowDelay = 100
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.cgpnlLUNProvisioning)
        Me.Panel2.Controls.Add(Me.cgpnlFlexibleProvisioning)
        Me.Panel2.Controls.Add(Me.cgpnlDisks)
        Me.Panel2.Controls.Add(Me.cgpnlPlatforms)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(201, 632)
        Me.Panel2.TabIndex = 17
        '
        'cgpnlLUNProvisioning
        '
        Me.cgpnlLUNProvisioning.Animate = True
        Me.cgpnlLUNProvisioning.BackColor = System.Drawing.Color.Transparent
        Me.cgpnlLUNProvisioning.BodyBorderPen = New ICreate.Controls.Bars.PenDefinition(System.Drawing.Color.Empty, CType(255, Byte))
        Me.cgpnlLUNProvisioning.BodyBrush = New ICreate.Controls.Bars.BrushDefinition(CType(0, Short), System.Drawing.Color.White, CType(255, Byte), System.Drawing.Color.Empty, CType(255, Byte), CType(2, Short), System.Drawing.Color.Empty, CType(255, Byte), System.Drawing.Color.Empty, CType(255, Byte))
        Me.cgpnlLUNProvisioning.BorderPen = New ICreate.Controls.Bars.PenDefinition(System.Drawing.Color.SteelBlue, CType(255, Byte))
        Me.cgpnlLUNProvisioning.BorderWidth = 1
        Me.cgpnlLUNProvisioning.Collapsed = True
        Me.cgpnlLUNProvisioning.Controls.Add(Me.clAddMetaLUN)
        Me.cgpnlLUNProvisioning.Controls.Add(Me.clAddLUN)
        Me.cgpnlLUNProvisioning.Dock = System.Windows.Forms.DockStyle.Top
        Me.cgpnlLUNProvisioning.ExpandedHeight = 182
        Me.cgpnlLUNProvisioning.ExpandedWidth = 201
        Me.cgpnlLUNProvisioning.FooterBorderPen = New ICreate.Controls.Bars.PenDefinition(System.Drawing.Color.Empty, CType(255, Byte))
        Me.cgpnlLUNProvisioning.FooterBrush = New ICreate.Controls.Bars.BrushDefinition(CType(0, Short), System.Drawing.Color.White, CType(255, Byte), System.Drawing.Color.Empty, CType(255, Byte), CType(4, Short), System.Drawing.Color.Empty, CType(255, Byte), System.Drawing.Color.Empty, CType(255, Byte))
        Me.cgpnlLUNProvisioning.FooterImage = CType(resources.GetObject("cgpnlLUNProvisioning.FooterImage"), System.Drawing.Image)
        Me.cgpnlLUNProvisioning.FooterLineBrush = New ICreate.Controls.Bars.BrushDefinition(CType(0, Short), System.Drawing.Color.Empty, CType(255, Byte), System.Drawing.Color.Empty, CType(255, Byte), CType(0, Short), System.Drawing.Color.Empty, CType(255, Byte), System.Drawing.Color.Empty, CType(255, Byte))
        Me.cgpnlLUNProvisioning.FooterText = "Footer text"
        Me.cgpnlLUNProvisioning.FooterTextCollapsed = "Collapsed footer text"
        Me.cgpnlLUNProvisioning.HeaderBorderPen = New ICreate.Controls.Bars.PenDefinition(System.Drawing.Color.SteelBlue, CType(255, Byte))
        Me.cgpnlLUNProvisioning.HeaderBrush = New ICreate.Controls.Bars.BrushDefinition(CType(8, Short), System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer)), CType(255, Byte), System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer)), CType(255, Byte), CType(2, Short), System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer)), CType(255, Byte), System.Drawing.Color.White, CType(255, Byte))
        Me.cgpnlLUNProvisioning.HeaderImage = CType(resources.GetObject("cgpnlLUNProvisioning.HeaderImage"), System.Drawing.Image)
        Me.cgpnlLUNProvisioning.HeaderLineBrush = New ICreate.Controls.Bars.BrushDefinition(CType(0, Short), System.Drawing.Color.Empty, CType(255, Byte), System.Drawing.Color.Empty, CType(255, Byte), CType(0, Short), System.Drawing.Color.Empty, CType(255, Byte), System.Drawing.Color.Empty, CType(255, Byte))
        Me.cgpnlLUNProvisioning.HeaderText = "LUN Provisioning"
        Me.cgpnlLUNProvisioning.Location = New System.Drawing.Point(0, 165)
        Me.cgpnlLUNProvisioning.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cgpnlLUNProvisioning.Name = "cgpnlLUNProvisioning"
        Me.cgpnlLUNProvisioning.ShowFooter = False
        Me.cgpnlLUNProvisioning.Size = New System.Drawing.Size(201, 32)
        Me.cgpnlLUNProvisioning.TabIndex = 4
        Me.cgpnlLUNProvisioning.Text = "LUN Provisioning"
        Me.cgpnlLUNProvisioning.WatermarkBounds = New System.Drawing.Rectangle(83, 103, 68, 68)
        '
        'clAddMetaLUN
        '
        Me.clAddMetaLUN.AutomaticSize = False
        Me.cgpnlLUNProvisioning.SetHideHighlight(Me.clAddMetaLUN, False)
        Me.clAddMetaLUN.Image = CType(resources.GetObject("clAddMetaLUN.Image"), System.Drawing.Image)
        Me.cgpnlLUNProvisioning.SetInvisible(Me.clAddMetaLUN, False)
        Me.cgpnlLUNProvisioning.SetLabel(Me.clAddMetaLUN, "")
        Me.clAddMetaLUN.Location = New System.Drawing.Point(14, 96)
        Me.clAddMetaLUN.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.clAddMetaLUN.Name = "clAddMetaLUN"
        Me.clAddMetaLUN.Size = New System.Drawing.Size(152, 62)
        Me.clAddMetaLUN.TabIndex = 10
        Me.clAddMetaLUN.Text = "Add MetaLUN"
        Me.clAddMetaLUN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cgpnlLUNProvisioning.SetTextOnFooter(Me.clAddMetaLUN, "")
        '
        'clAddLUN
        '
        Me.clAddLUN.AutomaticSize = False
        Me.cgpnlLUNProvisioning.SetHideHighlight(Me.clAddLUN, False)
        Me.clAddLUN.Image = CType(resources.GetObject("clAddLUN.Image"), System.Drawing.Image)
        Me.cgpnlLUNProvisioning.SetInvisible(Me.clAddLUN, False)
        Me.cgpnlLUNProvisioning.SetLabel(Me.clAddLUN, "")
        Me.clAddLUN.Location = New System.Drawing.Point(14, 34)
        Me.clAddLUN.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.clAddLUN.Name = "clAddLUN"
        Me.clAddLUN.Size = New System.Drawing.Size(118, 62)
        Me.clAddLUN.TabIndex = 9
        Me.clAddLUN.Text = "Add LUN"
        Me.clAddLUN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cgpnlLUNProvisioning.SetTextOnFooter(Me.clAddLUN, "")
        '
        'cgpnlFlexibleProvisioning
        '
        Me.cgpnlFlexibleProvisioning.Animate = True
        Me.cgpnlFlexibleProvisioning.BackColor = System.Drawing.Color.Transparent
        Me.cgpnlFlexibleProvisioning.BodyBorderPen = New ICreate.Controls.Bars.PenDefinition(System.Drawing.Color.Empty, CType(255, Byte))
        Me.cgpnlFlexibleProvisioning.BodyBrush = New ICreate.Controls.Bars.BrushDefinition(CType(0, Short), System.Drawing.Color.White, CType(255, Byte), System.Drawing.Color.Empty, CType(255, Byte), CType(2, Short), System.Drawing.Color.Empty, CType(255, Byte), System.Drawing.Color.Empty, CType(255, Byte))
        Me.cgpnlFlexibleProvisioning.BorderPen = New ICreate.Controls.Bars.PenDefinition(System.Drawing.Color.SteelBlue, CType(255, Byte))
        Me.cgpnlFlexibleProvisioning.BorderWidth = 1
        Me.cgpnlFlexibleProvisioning.Collapsed = True
        Me.cgpnlFlexibleProvisioning.Controls.Add(Me.clAddTraditionalVol)
        Me.cgpnlFlexibleProvisioning.Controls.Add(Me.clAddFlexVol)
        Me.cgpnlFlexibleProvisioning.Controls.Add(Me.clAddAggregate)
        Me.cgpnlFlexibleProvisioning.Dock = System.Windows.Forms.DockStyle.Top
        Me.cgpnlFlexibleProvisioning.ExpandedHeight = 249
        Me.cgpnlFlexibleProvisioning.ExpandedWidth = 201
        Me.cgpnlFlexibleProvisioning.FooterBorderPen = New ICreate.Controls.Bars.PenDefinition(System.Drawing.Color.Empty, CType(255, Byte))
        Me.cgpnlFlexibleProvisioning.FooterBrush = New ICreate.Controls.Bars.BrushDefinition(CType(0, Short), System.Drawing.Color.White, CType(255, Byte), System.Drawing.Color.Empty, CType(255, Byte), CType(4, Short), System.Drawing.Color.Empty, CType(255, Byte), System.Drawing.Color.Empty, CType(255, Byte))
        Me.cgpnlFlexibleProvisioning.FooterImage = CType(resources.GetObject("cgpnlFlexibleProvisioning.FooterImage"), System.Drawing.Image)
        Me.cgpnlFlexibleProvisioning.FooterLineBrush = New ICreate.Controls.Bars.BrushDefinition(CType(0, Short), System.Drawing.Color.Empty, CType(255, Byte), System.Drawing.Color.Empty, CType(255, Byte), CType(0, Short), System.Drawing.Color.Empty, CType(255, Byte), System.Drawing.Color.Empty, CType(255, Byte))
        Me.cgpnlFlexibleProvisioning.FooterText = "Footer text"
        Me.cgpnlFlexibleProvisioning.FooterTextCollapsed = "Collapsed footer text"
        Me.cgpnlFlexibleProvisioning.HeaderBorderPen = New ICreate.Controls.Bars.PenDefinition(System.Drawing.Color.SteelBlue, CType(255, Byte))
        Me.cgpnlFlexibleProvisioning.HeaderBrush = New ICreate.Controls.Bars.BrushDefinition(CType(8, Short), System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer)), CType(255, Byte), System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer)), CType(255, Byte), CType(2, Short), System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer)), CType(255, Byte), System.Drawing.Color.White, CType(255, Byte))
        Me.cgpnlFlexibleProvisioning.HeaderImage = CType(resources.GetObject("cgpnlFlexibleProvisioning.HeaderImage"), System.Drawing.Image)
        Me.cgpnlFlexibleProvisioning.HeaderLineBrush = New ICreate.Controls.Bars.BrushDefinition(CType(0, Short), System.Drawing.Color.Empty, CType(255, Byte), System.Drawing.Color.Empty, CType(255, Byte), CType(0, Short), System.Drawing.Color.Empty, CType(255, Byte), System.Drawing.Color.Empty, CType(255, Byte))
        Me.cgpnlFlexibleProvisioning.HeaderText = "Flexible Provisioning"
        Me.cgpnlFlexibleProvisioning.Location = New System.Drawing.Point(0, 133)
        Me.cgpnlFlexibleProvisioning.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cgpnlFlexibleProvisioning.Name = "cgpnlFlexibleProvisioning"
        Me.cgpnlFlexibleProvisioning.ShowFooter = False
        Me.cgpnlFlexibleProvisioning.Size = New System.Drawing.Size(201, 32)
        Me.cgpnlFlexibleProvisioning.TabIndex = 3
        Me.cgpnlFlexibleProvisioning.Text = "Flexible Provisioning"
        Me.cgpnlFlexibleProvisioning.WatermarkBounds = New System.Drawing.Rectangle(83, 170, 68, 68)
        '
        'clAddTraditionalVol
        '
        Me.clAddTraditionalVol.AutomaticSize = False
        Me.cgpnlFlexibleProvisioning.SetHideHighlight(Me.clAddTraditionalVol, False)
        Me.clAddTraditionalVol.Image = CType(resources.GetObject("clAddTraditionalVol.Image"), System.Drawing.Image)
        Me.cgpnlFlexibleProvisioning.SetInvisible(Me.clAddTraditionalVol, False)
        Me.cgpnlFlexibleProvisioning.SetLabel(Me.clAddTraditionalVol, "")
        Me.clAddTraditionalVol.Location = New System.Drawing.Point(14, 34)
        Me.clAddTraditionalVol.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.clAddTraditionalVol.Name = "clAddTraditionalVol"
        Me.clAddTraditionalVol.Size = New System.Drawing.Size(174, 62)
        Me.clAddTraditionalVol.TabIndex = 6
        Me.clAddTraditionalVol.Text = "Add Traditional Vol"
        Me.clAddTraditionalVol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cgpnlFlexibleProvisioning.SetTextOnFooter(Me.clAddTraditionalVol, "")
        '
        'clAddFlexVol
        '
        Me.clAddFlexVol.AutomaticSize = False
        Me.cgpnlFlexibleProvisioning.SetHideHighlight(Me.clAddFlexVol, False)
        Me.clAddFlexVol.Image = CType(resources.GetObject("clAddFlexVol.Image"), System.Drawing.Image)
        Me.cgpnlFlexibleProvisioning.SetInvisible(Me.clAddFlexVol, False)
        Me.cgpnlFlexibleProvisioning.SetLabel(Me.clAddFlexVol, "")
        Me.clAddFlexVol.Location = New System.Drawing.Point(14, 158)
        Me.clAddFlexVol.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.clAddFlexVol.Name = "clAddFlexVol"
        Me.clAddFlexVol.Size = New System.Drawing.Size(138, 62)
        Me.clAddFlexVol.TabIndex = 8
        Me.clAddFlexVol.Text = "Add FlexVol"
        Me.clAddFlexVol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cgpnlFlexibleProvisioning.SetTextOnFooter(Me.clAddFlexVol, "")
        '
        'clAddAggregate
        '
        Me.clAddAggregate.AutomaticSize = False
        Me.cgpnlFlexibleProvisioning.SetHideHighlight(Me.clAddAggregate, False)
        Me.clAddAggregate.Image = CType(resources.GetObject("clAddAggregate.Image"), System.Drawing.Image)
        Me.cgpnlFlexibleProvisioning.SetInvisible(Me.clAddAggregate, False)
        Me.cgpnlFlexibleProvisioning.SetLabel(Me.clAddAggregate, "")
        Me.clAddAggregate.Location = New System.Drawing.Point(14, 96)
        Me.clAddAggregate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.clAddAggregate.Name = "clAddAggregate"
        Me.clAddAggregate.Size = New System.Drawing.Size(152, 62)
        Me.clAddAggregate.TabIndex = 7
        Me.clAddAggregate.Text = "Add Aggregate"
        Me.clAddAggregate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cgpnlFlexibleProvisioning.SetTextOnFooter(Me.clAddAggregate, "")
        '
        'cgpnlDisks
        '
        Me.cgpnlDisks.Animate = True
        Me.cgpnlDisks.BackColor = System.Drawing.Color.Transparent
        Me.cgpnlDisks.BodyBorderPen = New ICreate.Controls.Bars.PenDefinition(System.Drawing.Color.Empty, CType(255, Byte))
        Me.cgpnlDisks.BodyBrush = New ICreate.Controls.Bars.BrushDefinition(CType(0, Short), System.Drawing.Color.White, CType(255, Byte), System.Drawing.Color.Empty, CType(255, Byte), CType(2, Short), System.Drawing.Color.Empty, CType(255, Byte), System.Drawing.Color.Empty, CType(255, Byte))
        Me.cgpnlDisks.BorderPen = New ICreate.Controls.Bars.PenDefinition(System.Drawing.Color.SteelBlue, CType(255, Byte))
        Me.cgpnlDisks.BorderWidth = 1
        Me.cgpnlDisks.Collapsed = True
        Me.cgpnlDisks.Controls.Add(Me.clAddSATA)
        Me.cgpnlDisks.Controls.Add(Me.clAddSAS)
        Me.cgpnlDisks.Controls.Add(Me.clAddFibreChannel)
        Me.cgpnlDisks.Dock = System.Windows.Forms.DockStyle.Top
        Me.cgpnlDisks.ExpandedHeight = 237
        Me.cgpnlDisks.ExpandedWidth = 201
        Me.cgpnlDisks.FooterBorderPen = New ICreate.Controls.Bars.PenDefinition(System.Drawing.Color.Empty, CType(255, Byte))
        Me.cgpnlDisks.FooterBrush = New ICreate.Controls.Bars.BrushDefinition(CType(0, Short), System.Drawing.Color.White, CType(255, Byte), System.Drawing.Color.Empty, CType(255, Byte), CType(4, Short), System.Drawing.Color.Empty, CType(255, Byte), System.Drawing.Color.Empty, CType(255, Byte))
        Me.cgpnlDisks.FooterImage = CType(resources.GetObject("cgpnlDisks.FooterImage"), System.Drawing.Image)
        Me.cgpnlDisks.FooterLineBrush = New ICreate.Controls.Bars.BrushDefinition(CType(0, Short), System.Drawing.Color.Empty, CType(255, Byte), System.Drawing.Color.Empty, CType(255, Byte), CType(0, Short), System.Drawing.Color.Empty, CType(255, Byte), System.Drawing.Color.Empty, CType(255, Byte))
        Me.cgpnlDisks.FooterText = "Footer text"
        Me.cgpnlDisks.FooterTextCollapsed = "Collapsed footer text"
        Me.cgpnlDisks.HeaderBorderPen = New ICreate.Controls.Bars.PenDefinition(System.Drawing.Color.SteelBlue, CType(255, Byte))
        Me.cgpnlDisks.HeaderBrush = New ICreate.Controls.Bars.BrushDefinition(CType(8, Short), System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer)), CType(255, Byte), System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer)), CType(255, Byte), CType(2, Short), System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer)), CType(255, Byte), System.Drawing.Color.White, CType(255, Byte))
        Me.cgpnlDisks.HeaderImage = CType(resources.GetObject("cgpnlDisks.HeaderImage"), System.Drawing.Image)
        Me.cgpnlDisks.HeaderLineBrush = New ICreate.Controls.Bars.BrushDefinition(CType(0, Short), System.Drawing.Color.Empty, CType(255, Byte), System.Drawing.Color.Empty, CType(255, Byte), CType(0, Short), System.Drawing.Color.Empty, CType(255, Byte), System.Drawing.Color.Empty, CType(255, Byte))
        Me.cgpnlDisks.HeaderText = "Disk Drive Provisioning"
        Me.cgpnlDisks.Location = New System.Drawing.Point(0, 101)
        Me.cgpnlDisks.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cgpnlDisks.Name = "cgpnlDisks"
        Me.cgpnlDisks.ShowFooter = False
        Me.cgpnlDisks.Size = New System.Drawing.Size(201, 32)
        Me.cgpnlDisks.TabIndex = 2
        Me.cgpnlDisks.Text = "Disk Drive Provisioning"
        Me.cgpnlDisks.WatermarkBounds = New System.Drawing.Rectangle(83, 158, 68, 68)
        '
        'clAddSATA
        '
        Me.cgpnlDisks.SetHideHighlight(Me.clAddSATA, False)
        Me.clAddSATA.Image = CType(resources.GetObject("clAddSATA.Image"), System.Drawing.Image)
        Me.cgpnlDisks.SetInvisible(Me.clAddSATA, False)
        Me.cgpnlDisks.SetLabel(Me.clAddSATA, "")
        Me.clAddSATA.Location = New System.Drawing.Point(14, 162)
        Me.clAddSATA.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.clAddSATA.Name = "clAddSATA"
        Me.clAddSATA.Size = New System.Drawing.Size(132, 52)
        Me.clAddSATA.TabIndex = 5
        Me.clAddSATA.Text = "Add SATA"
        Me.clAddSATA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cgpnlDisks.SetTextOnFooter(Me.clAddSATA, "")
        '
        'clAddSAS
        '
        Me.cgpnlDisks.SetHideHighlight(Me.clAddSAS, False)
        Me.clAddSAS.Image = CType(resources.GetObject("clAddSAS.Image"), System.Drawing.Image)
        Me.cgpnlDisks.SetInvisible(Me.clAddSAS, False)
        Me.cgpnlDisks.SetLabel(Me.clAddSAS, "")
        Me.clAddSAS.Location = New System.Drawing.Point(14, 98)
        Me.clAddSAS.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.clAddSAS.Name = "clAddSAS"
        Me.clAddSAS.Size = New System.Drawing.Size(122, 52)
        Me.clAddSAS.TabIndex = 4
        Me.clAddSAS.Text = "Add SAS"
        Me.clAddSAS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cgpnlDisks.SetTextOnFooter(Me.clAddSAS, "")
        '
        'clAddFibreChannel
        '
        Me.cgpnlDisks.SetHideHighlight(Me.clAddFibreChannel, False)
        Me.clAddFibreChannel.Image = CType(resources.GetObject("clAddFibreChannel.Image"), System.Drawing.Image)
        Me.cgpnlDisks.SetInvisible(Me.clAddFibreChannel, False)
        Me.cgpnlDisks.SetLabel(Me.clAddFibreChannel, "")
        Me.clAddFibreChannel.Location = New System.Drawing.Point(14, 34)
        Me.clAddFibreChannel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.clAddFibreChannel.Name = "clAddFibreChannel"
        Me.clAddFibreChannel.Size = New System.Drawing.Size(192, 52)
        Me.clAddFibreChannel.TabIndex = 3
        Me.clAddFibreChannel.Text = "Add Fibre Channel"
        Me.clAddFibreChannel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cgpnlDisks.SetTextOnFooter(Me.clAddFibreChannel, "")
        '
        'cgpnlPlatforms
        '
        Me.cgpnlPlatforms.BackColor = System.Drawing.Color.Transparent
        Me.cgpnlPlatforms.BodyBorderPen = New ICreate.Controls.Bars.PenDefinition(System.Drawing.Color.Empty, CType(255, Byte))
        Me.cgpnlPlatforms.BodyBrush = New ICreate.Controls.Bars.BrushDefinition(CType(0, Short), System.Drawing.Color.White, CType(255, Byte), System.Drawing.Color.Empty, CType(255, Byte), CType(2, Short), System.Drawing.Color.Empty, CType(255, Byte), System.Drawing.Color.Empty, CType(255, Byte))
        Me.cgpnlPlatforms.BorderPen = New ICreate.Controls.Bars.PenDefinition(System.Drawing.Color.SteelBlue, CType(255, Byte))
        Me.cgpnlPlatforms.BorderWidth = 1
        Me.cgpnlPlatforms.Controls.Add(Me.clAddPlatform)
        Me.cgpnlPlatforms.Dock = System.Windows.Forms.DockStyle.Top
        Me.cgpnlPlatforms.ExpandedHeight = 101
        Me.cgpnlPlatforms.ExpandedWidth = 201
        Me.cgpnlPlatforms.FooterBorderPen = New ICreate.Controls.Bars.PenDefinition(System.Drawing.Color.Empty, CType(255, Byte))
        Me.cgpnlPlatforms.FooterBrush = New ICreate.Controls.Bars.BrushDefinition(CType(0, Short), System.Drawing.Color.White, CType(255, Byte), System.Drawing.Color.Empty, CType(255, Byte), CType(4, Short), System.Drawing.Color.Empty, CType(255, Byte), System.Drawing.Color.Empty, CType(255, Byte))
        Me.cgpnlPlatforms.FooterFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cgpnlPlatforms.FooterImage = CType(resources.GetObject("cgpnlPlatforms.FooterImage"), System.Drawing.Image)
        Me.cgpnlPlatforms.FooterLineBrush = New ICreate.Controls.Bars.BrushDefinition(CType(0, Short), System.Drawing.Color.Empty, CType(255, Byte), System.Drawing.Color.Empty, CType(255, Byte), CType(0, Short), System.Drawing.Color.Empty, CType(255, Byte), System.Drawing.Color.Empty, CType(255, Byte))
        Me.cgpnlPlatforms.FooterText = "Footer text"
        Me.cgpnlPlatforms.FooterTextCollapsed = "Collapsed footer text"
        Me.cgpnlPlatforms.HeaderBorderPen = New ICreate.Controls.Bars.PenDefinition(System.Drawing.Color.SteelBlue, CType(255, Byte))
        Me.cgpnlPlatforms.HeaderBrush = New ICreate.Controls.Bars.BrushDefinition(CType(8, Short), System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer)), CType(255, Byte), System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer)), CType(255, Byte), CType(2, Short), System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer)), CType(255, Byte), System.Drawing.Color.White, CType(255, Byte))
        Me.cgpnlPlatforms.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cgpnlPlatforms.HeaderImage = CType(resources.GetObject("cgpnlPlatforms.HeaderImage"), System.Drawing.Image)
        Me.cgpnlPlatforms.HeaderLineBrush = New ICreate.Controls.Bars.BrushDefinition(CType(0, Short), System.Drawing.Color.Empty, CType(255, Byte), System.Drawing.Color.Empty, CType(255, Byte), CType(0, Short), System.Drawing.Color.Empty, CType(255, Byte), System.Drawing.Color.Empty, CType(255, Byte))
        Me.cgpnlPlatforms.HeaderText = "Platforms"
        Me.cgpnlPlatforms.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cgpnlPlatforms.Location = New System.Drawing.Point(0, 0)
        Me.cgpnlPlatforms.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cgpnlPlatforms.Name = "cgpnlPlatforms"
        Me.cgpnlPlatforms.ShowFooter = False
        Me.cgpnlPlatforms.Size = New System.Drawing.Size(201, 101)
        Me.cgpnlPlatforms.TabIndex = 0
        Me.cgpnlPlatforms.Text = "Platforms"
        Me.cgpnlPlatforms.WatermarkBounds = New System.Drawing.Rectangle(122, 3, 68, 68)
        '
        'clAddPlatform
        '
        Me.cgpnlPlatforms.SetHideHighlight(Me.clAddPlatform, False)
        Me.clAddPlatform.Image = CType(resources.GetObject("clAddPlatform.Image"), System.Drawing.Image)
        Me.cgpnlPlatforms.SetInvisible(Me.clAddPlatform, False)
        Me.cgpnlPlatforms.SetLabel(Me.clAddPlatform, "")
        Me.clAddPlatform.Location = New System.Drawing.Point(14, 34)
        Me.clAddPlatform.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.clAddPlatform.Name = "clAddPlatform"
        Me.clAddPlatform.Size = New System.Drawing.Size(150, 52)
        Me.clAddPlatform.TabIndex = 1
        Me.clAddPlatform.Text = "Add Platform"
        Me.cgpnlPlatforms.SetTextOnFooter(Me.clAddPlatform, "")
        '
        'ButtonBar1
        '
        Me.ButtonBar1.ButtonBarPosition = ICreate.Controls.Bars.ButtonBarPosition.Right
        Me.ButtonBar1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ButtonBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ButtonBar1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonBar1.Location = New System.Drawing.Point(201, 595)
        Me.ButtonBar1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ButtonBar1.MenuPosition = ICreate.Controls.Bars.Position.Top
        Me.ButtonBar1.Name = "ButtonBar1"
        Me.ButtonBar1.NumberOfDesignTimeItems = 4
        Me.ButtonBar1.Size = New System.Drawing.Size(581, 37)
        Me.ButtonBar1.TabIndex = 31
        Me.ButtonBar1.Text = "ButtonBar1"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(201, 0)
        Me.SplitContainer1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.TabControl2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.SplitContainer1.Panel2.Controls.Add(Me.TabControl1)
        Me.SplitContainer1.Size = New System.Drawing.Size(581, 595)
        Me.SplitContainer1.SplitterDistance = 272
        Me.SplitContainer1.SplitterWidth = 5
        Me.SplitContainer1.TabIndex = 38
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.Workbench)
        Me.TabControl2.Controls.Add(Me.DiskDriveProvisioningView)
        Me.TabControl2.Controls.Add(Me.FlexibleProvisioningView)
        Me.TabControl2.Controls.Add(Me.LUNProvisioningView)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(0, 0)
        Me.TabControl2.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(272, 595)
        Me.TabControl2.TabIndex = 46
        '
        'Workbench
        '
        Me.Workbench.Controls.Add(Me.pbWorkbenchHelp1)
        Me.Workbench.Controls.Add(Me.tvAdvancedCapacityVisualizer)
        Me.Workbench.Controls.Add(Me.ButtonBar2)
        Me.Workbench.Location = New System.Drawing.Point(4, 27)
        Me.Workbench.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.Workbench.Name = "Workbench"
        Me.Workbench.Padding = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.Workbench.Size = New System.Drawing.Size(264, 564)
        Me.Workbench.TabIndex = 0
        Me.Workbench.Text = "Workbench View"
        Me.Workbench.UseVisualStyleBackColor = True
        '
        'pbWorkbenchHelp1
        '
        Me.pbWorkbenchHelp1.BackColor = System.Drawing.Color.White
        Me.pbWorkbenchHelp1.Image = CType(resources.GetObject("pbWorkbenchHelp1.Image"), System.Drawing.Image)
        Me.pbWorkbenchHelp1.Location = New System.Drawing.Point(303, 6)
        Me.pbWorkbenchHelp1.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.pbWorkbenchHelp1.Name = "pbWorkbenchHelp1"
        Me.pbWorkbenchHelp1.Size = New System.Drawing.Size(23, 30)
        Me.pbWorkbenchHelp1.TabIndex = 45
        Me.pbWorkbenchHelp1.TabStop = False
        '
        'tvAdvancedCapacityVisualizer
        '
        Me.tvAdvancedCapacityVisualizer.AllowDrop = True
        Me.tvAdvancedCapacityVisualizer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvAdvancedCapacityVisualizer.ImageIndex = 0
        Me.tvAdvancedCapacityVisualizer.ImageList = Me.ImageList1
        Me.tvAdvancedCapacityVisualizer.Location = New System.Drawing.Point(2, 4)
        Me.tvAdvancedCapacityVisualizer.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.tvAdvancedCapacityVisualizer.Name = "tvAdvancedCapacityVisualizer"
        Me.tvAdvancedCapacityVisualizer.SelectedImageIndex = 0
        Me.tvAdvancedCapacityVisualizer.Size = New System.Drawing.Size(260, 519)
        Me.tvAdvancedCapacityVisualizer.TabIndex = 0
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Cog 2 16 h p.png")
        Me.ImageList1.Images.SetKeyName(1, "Server 16 h p.png")
        Me.ImageList1.Images.SetKeyName(2, "Database 16 h p.png")
        Me.ImageList1.Images.SetKeyName(3, "Hard Disk Drive 16 h p.png")
        Me.ImageList1.Images.SetKeyName(4, "Calculator 16 h p.png")
        Me.ImageList1.Images.SetKeyName(5, "TraditionalVol 16x16.png")
        Me.ImageList1.Images.SetKeyName(6, "Aggregate 16x16.png")
        Me.ImageList1.Images.SetKeyName(7, "FlexVol 16x16.png")
        Me.ImageList1.Images.SetKeyName(8, "Lun 16x16.png")
        Me.ImageList1.Images.SetKeyName(9, "Pin Black 16 h p.png")
        Me.ImageList1.Images.SetKeyName(10, "Pin Red 16 h p.png")
        Me.ImageList1.Images.SetKeyName(11, "Pin Blue 16 h p.png")
        Me.ImageList1.Images.SetKeyName(12, "Pin Green 16 h p.png")
        Me.ImageList1.Images.SetKeyName(13, "MetaLun 16x16.png")
        '
        'ButtonBar2
        '
        Me.ButtonBar2.ButtonBarPosition = ICreate.Controls.Bars.ButtonBarPosition.Right
        Me.ButtonBar2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ButtonBar2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ButtonBar2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonBar2.Location = New System.Drawing.Point(2, 523)
        Me.ButtonBar2.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.ButtonBar2.MenuPosition = ICreate.Controls.Bars.Position.Top
        Me.ButtonBar2.Name = "ButtonBar2"
        Me.ButtonBar2.NumberOfDesignTimeItems = 2
        Me.ButtonBar2.Size = New System.Drawing.Size(260, 37)
        Me.ButtonBar2.TabIndex = 46
        Me.ButtonBar2.Text = "ButtonBar2"
        '
        'DiskDriveProvisioningView
        '
        Me.DiskDriveProvisioningView.Controls.Add(Me.lblSATADiskDrives)
        Me.DiskDriveProvisioningView.Controls.Add(Me.lvSATADiskDrives)
        Me.DiskDriveProvisioningView.Controls.Add(Me.lblSASDiskDrives)
        Me.DiskDriveProvisioningView.Controls.Add(Me.lvSASDiskDrives)
        Me.DiskDriveProvisioningView.Controls.Add(Me.lblFibreChannelDiskDrives)
        Me.DiskDriveProvisioningView.Controls.Add(Me.lvFibreChannelDiskDrives)
        Me.DiskDriveProvisioningView.Location = New System.Drawing.Point(4, 25)
        Me.DiskDriveProvisioningView.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.DiskDriveProvisioningView.Name = "DiskDriveProvisioningView"
        Me.DiskDriveProvisioningView.Size = New System.Drawing.Size(204, 500)
        Me.DiskDriveProvisioningView.TabIndex = 3
        Me.DiskDriveProvisioningView.Text = "Disk Drive View"
        Me.DiskDriveProvisioningView.UseVisualStyleBackColor = True
        '
        'lblSATADiskDrives
        '
        Me.lblSATADiskDrives.AutoSize = True
        Me.lblSATADiskDrives.Location = New System.Drawing.Point(2, 332)
        Me.lblSATADiskDrives.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblSATADiskDrives.Name = "lblSATADiskDrives"
        Me.lblSATADiskDrives.Size = New System.Drawing.Size(139, 19)
        Me.lblSATADiskDrives.TabIndex = 7
        Me.lblSATADiskDrives.Text = "SATA Disk Drives"
        '
        'lvSATADiskDrives
        '
        Me.lvSATADiskDrives.LargeImageList = Me.ImageList1
        Me.lvSATADiskDrives.Location = New System.Drawing.Point(2, 352)
        Me.lvSATADiskDrives.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.lvSATADiskDrives.Name = "lvSATADiskDrives"
        Me.lvSATADiskDrives.Size = New System.Drawing.Size(202, 139)
        Me.lvSATADiskDrives.SmallImageList = Me.ImageList1
        Me.lvSATADiskDrives.TabIndex = 6
        Me.lvSATADiskDrives.UseCompatibleStateImageBehavior = False
        Me.lvSATADiskDrives.View = System.Windows.Forms.View.List
        '
        'lblSASDiskDrives
        '
        Me.lblSASDiskDrives.AutoSize = True
        Me.lblSASDiskDrives.Location = New System.Drawing.Point(2, 169)
        Me.lblSASDiskDrives.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblSASDiskDrives.Name = "lblSASDiskDrives"
        Me.lblSASDiskDrives.Size = New System.Drawing.Size(130, 19)
        Me.lblSASDiskDrives.TabIndex = 5
        Me.lblSASDiskDrives.Text = "SAS Disk Drives"
        '
        'lvSASDiskDrives
        '
        Me.lvSASDiskDrives.LargeImageList = Me.ImageList1
        Me.lvSASDiskDrives.Location = New System.Drawing.Point(2, 189)
        Me.lvSASDiskDrives.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.lvSASDiskDrives.Name = "lvSASDiskDrives"
        Me.lvSASDiskDrives.Size = New System.Drawing.Size(202, 139)
        Me.lvSASDiskDrives.SmallImageList = Me.ImageList1
        Me.lvSASDiskDrives.TabIndex = 4
        Me.lvSASDiskDrives.UseCompatibleStateImageBehavior = False
        Me.lvSASDiskDrives.View = System.Windows.Forms.View.List
        '
        'lblFibreChannelDiskDrives
        '
        Me.lblFibreChannelDiskDrives.AutoSize = True
        Me.lblFibreChannelDiskDrives.Location = New System.Drawing.Point(2, 6)
        Me.lblFibreChannelDiskDrives.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblFibreChannelDiskDrives.Name = "lblFibreChannelDiskDrives"
        Me.lblFibreChannelDiskDrives.Size = New System.Drawing.Size(200, 19)
        Me.lblFibreChannelDiskDrives.TabIndex = 3
        Me.lblFibreChannelDiskDrives.Text = "Fibre Channel Disk Drives"
        '
        'lvFibreChannelDiskDrives
        '
        Me.lvFibreChannelDiskDrives.LargeImageList = Me.ImageList1
        Me.lvFibreChannelDiskDrives.Location = New System.Drawing.Point(2, 27)
        Me.lvFibreChannelDiskDrives.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.lvFibreChannelDiskDrives.Name = "lvFibreChannelDiskDrives"
        Me.lvFibreChannelDiskDrives.Size = New System.Drawing.Size(202, 139)
        Me.lvFibreChannelDiskDrives.SmallImageList = Me.ImageList1
        Me.lvFibreChannelDiskDrives.TabIndex = 2
        Me.lvFibreChannelDiskDrives.UseCompatibleStateImageBehavior = False
        Me.lvFibreChannelDiskDrives.View = System.Windows.Forms.View.List
        '
        'FlexibleProvisioningView
        '
        Me.FlexibleProvisioningView.Controls.Add(Me.lblFlexVols)
        Me.FlexibleProvisioningView.Controls.Add(Me.lvFlexVols)
        Me.FlexibleProvisioningView.Controls.Add(Me.lblAggregates)
        Me.FlexibleProvisioningView.Controls.Add(Me.lvAggregates)
        Me.FlexibleProvisioningView.Controls.Add(Me.lblTraditionalVols)
        Me.FlexibleProvisioningView.Controls.Add(Me.lvTraditionalVols)
        Me.FlexibleProvisioningView.Location = New System.Drawing.Point(4, 25)
        Me.FlexibleProvisioningView.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.FlexibleProvisioningView.Name = "FlexibleProvisioningView"
        Me.FlexibleProvisioningView.Padding = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.FlexibleProvisioningView.Size = New System.Drawing.Size(204, 500)
        Me.FlexibleProvisioningView.TabIndex = 1
        Me.FlexibleProvisioningView.Text = "Flexible View"
        Me.FlexibleProvisioningView.UseVisualStyleBackColor = True
        '
        'lblFlexVols
        '
        Me.lblFlexVols.AutoSize = True
        Me.lblFlexVols.Location = New System.Drawing.Point(5, 329)
        Me.lblFlexVols.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblFlexVols.Name = "lblFlexVols"
        Me.lblFlexVols.Size = New System.Drawing.Size(74, 19)
        Me.lblFlexVols.TabIndex = 5
        Me.lblFlexVols.Text = "Flex Vols"
        '
        'lvFlexVols
        '
        Me.lvFlexVols.LargeImageList = Me.ImageList1
        Me.lvFlexVols.Location = New System.Drawing.Point(2, 349)
        Me.lvFlexVols.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.lvFlexVols.Name = "lvFlexVols"
        Me.lvFlexVols.Size = New System.Drawing.Size(202, 139)
        Me.lvFlexVols.SmallImageList = Me.ImageList1
        Me.lvFlexVols.TabIndex = 4
        Me.lvFlexVols.UseCompatibleStateImageBehavior = False
        '
        'lblAggregates
        '
        Me.lblAggregates.AutoSize = True
        Me.lblAggregates.Location = New System.Drawing.Point(5, 166)
        Me.lblAggregates.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblAggregates.Name = "lblAggregates"
        Me.lblAggregates.Size = New System.Drawing.Size(92, 19)
        Me.lblAggregates.TabIndex = 3
        Me.lblAggregates.Text = "Aggregates"
        '
        'lvAggregates
        '
        Me.lvAggregates.LargeImageList = Me.ImageList1
        Me.lvAggregates.Location = New System.Drawing.Point(2, 187)
        Me.lvAggregates.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.lvAggregates.Name = "lvAggregates"
        Me.lvAggregates.Size = New System.Drawing.Size(202, 139)
        Me.lvAggregates.SmallImageList = Me.ImageList1
        Me.lvAggregates.TabIndex = 2
        Me.lvAggregates.UseCompatibleStateImageBehavior = False
        '
        'lblTraditionalVols
        '
        Me.lblTraditionalVols.AutoSize = True
        Me.lblTraditionalVols.Location = New System.Drawing.Point(5, 4)
        Me.lblTraditionalVols.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblTraditionalVols.Name = "lblTraditionalVols"
        Me.lblTraditionalVols.Size = New System.Drawing.Size(120, 19)
        Me.lblTraditionalVols.TabIndex = 1
        Me.lblTraditionalVols.Text = "Traditional Vols"
        '
        'lvTraditionalVols
        '
        Me.lvTraditionalVols.LargeImageList = Me.ImageList1
        Me.lvTraditionalVols.Location = New System.Drawing.Point(2, 24)
        Me.lvTraditionalVols.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.lvTraditionalVols.Name = "lvTraditionalVols"
        Me.lvTraditionalVols.Size = New System.Drawing.Size(202, 139)
        Me.lvTraditionalVols.SmallImageList = Me.ImageList1
        Me.lvTraditionalVols.TabIndex = 0
        Me.lvTraditionalVols.UseCompatibleStateImageBehavior = False
        '
        'LUNProvisioningView
        '
        Me.LUNProvisioningView.Controls.Add(Me.lblLUNs)
        Me.LUNProvisioningView.Controls.Add(Me.lvLUNs)
        Me.LUNProvisioningView.Controls.Add(Me.lblMetaLUNs)
        Me.LUNProvisioningView.Controls.Add(Me.lvMetaLUNs)
        Me.LUNProvisioningView.Location = New System.Drawing.Point(4, 25)
        Me.LUNProvisioningView.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.LUNProvisioningView.Name = "LUNProvisioningView"
        Me.LUNProvisioningView.Padding = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.LUNProvisioningView.Size = New System.Drawing.Size(204, 500)
        Me.LUNProvisioningView.TabIndex = 2
        Me.LUNProvisioningView.Text = "LUN View"
        Me.LUNProvisioningView.UseVisualStyleBackColor = True
        '
        'lblLUNs
        '
        Me.lblLUNs.AutoSize = True
        Me.lblLUNs.Location = New System.Drawing.Point(5, 188)
        Me.lblLUNs.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblLUNs.Name = "lblLUNs"
        Me.lblLUNs.Size = New System.Drawing.Size(48, 19)
        Me.lblLUNs.TabIndex = 9
        Me.lblLUNs.Text = "LUNs"
        '
        'lvLUNs
        '
        Me.lvLUNs.LargeImageList = Me.ImageList1
        Me.lvLUNs.Location = New System.Drawing.Point(2, 208)
        Me.lvLUNs.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.lvLUNs.Name = "lvLUNs"
        Me.lvLUNs.Size = New System.Drawing.Size(202, 160)
        Me.lvLUNs.SmallImageList = Me.ImageList1
        Me.lvLUNs.TabIndex = 8
        Me.lvLUNs.UseCompatibleStateImageBehavior = False
        '
        'lblMetaLUNs
        '
        Me.lblMetaLUNs.AutoSize = True
        Me.lblMetaLUNs.Location = New System.Drawing.Point(2, 4)
        Me.lblMetaLUNs.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblMetaLUNs.Name = "lblMetaLUNs"
        Me.lblMetaLUNs.Size = New System.Drawing.Size(83, 19)
        Me.lblMetaLUNs.TabIndex = 7
        Me.lblMetaLUNs.Text = "MetaLUNs"
        '
        'lvMetaLUNs
        '
        Me.lvMetaLUNs.LargeImageList = Me.ImageList1
        Me.lvMetaLUNs.Location = New System.Drawing.Point(2, 24)
        Me.lvMetaLUNs.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.lvMetaLUNs.Name = "lvMetaLUNs"
        Me.lvMetaLUNs.Size = New System.Drawing.Size(202, 160)
        Me.lvMetaLUNs.SmallImageList = Me.ImageList1
        Me.lvMetaLUNs.TabIndex = 6
        Me.lvMetaLUNs.UseCompatibleStateImageBehavior = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.DiskDriveAllocations)
        Me.TabControl1.Controls.Add(Me.CapacityAllocations)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(304, 595)
        Me.TabControl1.TabIndex = 59
        '
        'DiskDriveAllocations
        '
        Me.DiskDriveAllocations.Controls.Add(Me.chartDriveAllocations)
        Me.DiskDriveAllocations.Controls.Add(Me.Label7)
        Me.DiskDriveAllocations.Controls.Add(Me.gcMaximumDisk)
        Me.DiskDriveAllocations.Controls.Add(Me.gcDiskDrivesPercent)
        Me.DiskDriveAllocations.Controls.Add(Me.Label6)
        Me.DiskDriveAllocations.Controls.Add(Me.Label5)
        Me.DiskDriveAllocations.Controls.Add(Me.Label3)
        Me.DiskDriveAllocations.Controls.Add(Me.gcDiskDrivesUsed)
        Me.DiskDriveAllocations.Controls.Add(Me.Label1)
        Me.DiskDriveAllocations.Controls.Add(Me.gcDiskDrivesMax)
        Me.DiskDriveAllocations.Location = New System.Drawing.Point(4, 27)
        Me.DiskDriveAllocations.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.DiskDriveAllocations.Name = "DiskDriveAllocations"
        Me.DiskDriveAllocations.Padding = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.DiskDriveAllocations.Size = New System.Drawing.Size(296, 564)
        Me.DiskDriveAllocations.TabIndex = 0
        Me.DiskDriveAllocations.Text = "Disk Drive Allocations"
        Me.DiskDriveAllocations.UseVisualStyleBackColor = True
        '
        'chartDriveAllocations
        '
        Me.chartDriveAllocations.BackColor = System.Drawing.Color.LightSteelBlue
        Me.chartDriveAllocations.BorderLineColor = System.Drawing.Color.LightSlateGray
        Me.chartDriveAllocations.BorderSkin.FrameBackColor = System.Drawing.Color.SteelBlue
        Me.chartDriveAllocations.BorderSkin.FrameBackGradientEndColor = System.Drawing.Color.LightBlue
        Me.chartDriveAllocations.BorderSkin.PageColor = System.Drawing.SystemColors.Control
        Me.chartDriveAllocations.BorderSkin.SkinStyle = Dundas.Charting.WinControl.BorderSkinStyle.Emboss
        ChartArea1.BackColor = System.Drawing.Color.Transparent
        ChartArea1.BorderColor = System.Drawing.Color.Transparent
        ChartArea1.BorderStyle = Dundas.Charting.WinControl.ChartDashStyle.Solid
        ChartArea1.Name = "ALL"
        ChartArea2.BackColor = System.Drawing.Color.Transparent
        ChartArea2.BorderColor = System.Drawing.Color.Transparent
        ChartArea2.BorderStyle = Dundas.Charting.WinControl.ChartDashStyle.Solid
        ChartArea2.Name = "FC"
        ChartArea3.BackColor = System.Drawing.Color.Transparent
        ChartArea3.BorderColor = System.Drawing.Color.Transparent
        ChartArea3.BorderStyle = Dundas.Charting.WinControl.ChartDashStyle.Solid
        ChartArea3.Name = "SAS"
        ChartArea4.BackColor = System.Drawing.Color.Transparent
        ChartArea4.BorderColor = System.Drawing.Color.Transparent
        ChartArea4.BorderStyle = Dundas.Charting.WinControl.ChartDashStyle.Solid
        ChartArea4.Name = "SATA"
        Me.chartDriveAllocations.ChartAreas.Add(ChartArea1)
        Me.chartDriveAllocations.ChartAreas.Add(ChartArea2)
        Me.chartDriveAllocations.ChartAreas.Add(ChartArea3)
        Me.chartDriveAllocations.ChartAreas.Add(ChartArea4)
        Legend1.Alignment = System.Drawing.StringAlignment.Center
        Legend1.AutoFitText = False
        Legend1.BackColor = System.Drawing.Color.Lavender
        Legend1.BorderColor = System.Drawing.Color.Gray
        Legend1.Docking = Dundas.Charting.WinControl.LegendDocking.Bottom
        Legend1.Font = New System.Drawing.Font("Arial", 8.0!)
        Legend1.Name = "Default"
        Legend1.ShadowOffset = 2
        Legend1.TableStyle = Dundas.Charting.WinControl.LegendTableStyle.Wide
        Legend1.TitleFont = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chartDriveAllocations.Legends.Add(Legend1)
        Me.chartDriveAllocations.Location = New System.Drawing.Point(7, 130)
        Me.chartDriveAllocations.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.chartDriveAllocations.Name = "chartDriveAllocations"
        Me.chartDriveAllocations.Palette = Dundas.Charting.WinControl.ChartColorPalette.[Custom]
        Me.chartDriveAllocations.PaletteCustomColors = New System.Drawing.Color() {System.Drawing.Color.Pink, System.Drawing.Color.CornflowerBlue, System.Drawing.Color.PaleGreen, System.Drawing.Color.PaleTurquoise}
        Series1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Series1.ChartArea = "ALL"
        Series1.ChartType = "Doughnut"
        Series1.Name = "ALL"
        DataPoint1.AxisLabel = "Spares"
        DataPoint15.AxisLabel = "Parity"
        DataPoint16.AxisLabel = "Data"
        DataPoint17.AxisLabel = "Mirror"
        Series1.Points.Add(DataPoint1)
        Series1.Points.Add(DataPoint15)
        Series1.Points.Add(DataPoint16)
        Series1.Points.Add(DataPoint17)
        Series1.ShadowOffset = 2
        Series1.ShowLabelAsValue = True
        Series2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Series2.ChartArea = "FC"
        Series2.ChartType = "Doughnut"
        Series2.Name = "FC"
        DataPoint2.AxisLabel = "Spares"
        DataPoint2.ShowInLegend = False
        DataPoint3.AxisLabel = "Parity"
        DataPoint3.ShowInLegend = False
        DataPoint4.AxisLabel = "Data"
        DataPoint4.ShowInLegend = False
        DataPoint5.AxisLabel = "Mirror"
        DataPoint5.ShowInLegend = False
        Series2.Points.Add(DataPoint2)
        Series2.Points.Add(DataPoint3)
        Series2.Points.Add(DataPoint4)
        Series2.Points.Add(DataPoint5)
        Series2.ShadowOffset = 2
        Series2.ShowLabelAsValue = True
        Series3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Series3.ChartArea = "SAS"
        Series3.ChartType = "Doughnut"
        Series3.Name = "SAS"
        DataPoint6.AxisLabel = "Spares"
        DataPoint6.ShowInLegend = False
        DataPoint8.AxisLabel = "Parity"
        DataPoint8.ShowInLegend = False
        DataPoint9.AxisLabel = "Data"
        DataPoint9.ShowInLegend = False
        DataPoint10.AxisLabel = "Mirror"
        DataPoint10.ShowInLegend = False
        Series3.Points.Add(DataPoint6)
        Series3.Points.Add(DataPoint8)
        Series3.Points.Add(DataPoint9)
        Series3.Points.Add(DataPoint10)
        Series3.ShadowOffset = 2
        Series3.ShowLabelAsValue = True
        Series4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Series4.ChartArea = "SATA"
        Series4.ChartType = "Doughnut"
        Series4.Name = "SATA"
        DataPoint7.AxisLabel = "Spares"
        DataPoint7.ShowInLegend = False
        DataPoint11.AxisLabel = "Parity"
        DataPoint11.ShowInLegend = False
        DataPoint12.AxisLabel = "Data"
        DataPoint12.ShowInLegend = False
        DataPoint13.AxisLabel = "Mirror"
        DataPoint13.ShowInLegend = False
        Series4.Points.Add(DataPoint7)
        Series4.Points.Add(DataPoint11)
        Series4.Points.Add(DataPoint12)
        Series4.Points.Add(DataPoint13)
        Series4.ShadowOffset = 2
        Series4.ShowLabelAsValue = True
        Me.chartDriveAllocations.Series.Add(Series1)
        Me.chartDriveAllocations.Series.Add(Series2)
        Me.chartDriveAllocations.Series.Add(Series3)
        Me.chartDriveAllocations.Series.Add(Series4)
        Me.chartDriveAllocations.Size = New System.Drawing.Size(217, 364)
        Me.chartDriveAllocations.TabIndex = 59
        Me.chartDriveAllocations.Text = "Disk Allocations"
        Title1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title1.Name = "titleDiskAllocations"
        Title1.Text = "Disk Allocations"
        Title2.Docking = Dundas.Charting.WinControl.Docking.Bottom
        Title2.DockInsideChartArea = False
        Title2.DockToChartArea = "ALL"
        Title2.Name = "titleALL"
        Title2.Text = "All"
        Title3.Docking = Dundas.Charting.WinControl.Docking.Bottom
        Title3.DockInsideChartArea = False
        Title3.DockToChartArea = "FC"
        Title3.Name = "titleFC"
        Title3.Text = "FC"
        Title4.Docking = Dundas.Charting.WinControl.Docking.Bottom
        Title4.DockInsideChartArea = False
        Title4.DockToChartArea = "SAS"
        Title4.Name = "titleSAS"
        Title4.Text = "SAS"
        Title5.Docking = Dundas.Charting.WinControl.Docking.Bottom
        Title5.DockInsideChartArea = False
        Title5.DockToChartArea = "SATA"
        Title5.Name = "titleSATA"
        Title5.Text = "SATA"
        Me.chartDriveAllocations.Titles.Add(Title1)
        Me.chartDriveAllocations.Titles.Add(Title2)
        Me.chartDriveAllocations.Titles.Add(Title3)
        Me.chartDriveAllocations.Titles.Add(Title4)
        Me.chartDriveAllocations.Titles.Add(Title5)
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(169, 6)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(51, 20)
        Me.Label7.TabIndex = 58
        Me.Label7.Text = "Percent"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gcMaximumDisk
        '
        Me.gcMaximumDisk.BackColor = System.Drawing.Color.LightSteelBlue
        Me.gcMaximumDisk.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.gcMaximumDisk.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.gcMaximumDisk.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.gcMaximumDisk.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        Me.gcMaximumDisk.BackFrame.FrameWidth = 5
        Me.gcMaximumDisk.InternalBackgroundPaint = False
        LinearGauge2.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        LinearGauge2.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        LinearGauge2.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        LinearGauge2.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        LinearGauge2.BackFrame.FrameWidth = 5
        LinearGauge2.Location.X = 0
        LinearGauge2.Location.Y = 0
        LinearGauge2.Name = "Default"
        LinearGauge2.Orientation = Dundas.Gauges.WinControl.GaugeOrientation.Auto
        LinearPointer3.FillColor = System.Drawing.Color.PaleGreen
        LinearPointer3.FillGradientEndColor = System.Drawing.Color.PaleGreen
        LinearPointer3.FillGradientType = Dundas.Gauges.WinControl.GradientType.None
        LinearPointer3.Name = "Default"
        LinearPointer3.Placement = Dundas.Gauges.WinControl.Placement.Outside
        LinearPointer3.ThermometerBackColor = System.Drawing.Color.Empty
        LinearPointer3.ThermometerBackGradientEndColor = System.Drawing.Color.Empty
        LinearPointer3.ThermometerBulbSize = 0
        LinearPointer3.Type = Dundas.Gauges.WinControl.LinearPointerType.Thermometer
        LinearGauge2.Pointers.Add(LinearPointer3)
        LinearScale2.BorderWidth = 1
        LinearScale2.FillColor = System.Drawing.Color.White
        LinearScale2.FillGradientEndColor = System.Drawing.Color.Black
        LinearScale2.LabelStyle.TextColor = System.Drawing.Color.White
        LinearScale2.MajorTickMark.FillColor = System.Drawing.Color.White
        LinearScale2.MajorTickMark.Width = 3
        LinearScale2.MinorTickMark.FillColor = System.Drawing.Color.White
        LinearScale2.MinorTickMark.Width = 2
        LinearScale2.Name = "Default"
        LinearScale2.TickMarksOnTop = True
        LinearScale2.Width = 3
        LinearGauge2.Scales.Add(LinearScale2)
        LinearGauge2.Size.Height = 100
        LinearGauge2.Size.Width = 100
        Me.gcMaximumDisk.LinearGauges.Add(LinearGauge2)
        Me.gcMaximumDisk.Location = New System.Drawing.Point(7, 60)
        Me.gcMaximumDisk.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.gcMaximumDisk.Name = "gcMaximumDisk"
        Me.gcMaximumDisk.Size = New System.Drawing.Size(217, 62)
        Me.gcMaximumDisk.TabIndex = 39
        InputValue1.Name = "Default"
        Me.gcMaximumDisk.Values.Add(InputValue1)
        '
        'gcDiskDrivesPercent
        '
        Me.gcDiskDrivesPercent.BackColor = System.Drawing.Color.CornflowerBlue
        Me.gcDiskDrivesPercent.BackFrame.BackColor = System.Drawing.Color.Black
        Me.gcDiskDrivesPercent.BackFrame.BackGradientEndColor = System.Drawing.Color.White
        Me.gcDiskDrivesPercent.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.gcDiskDrivesPercent.BackFrame.BorderColor = System.Drawing.Color.Gainsboro
        Me.gcDiskDrivesPercent.BackFrame.BorderWidth = 2
        Me.gcDiskDrivesPercent.BackFrame.FrameColor = System.Drawing.Color.DarkGray
        Me.gcDiskDrivesPercent.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.gcDiskDrivesPercent.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.gcDiskDrivesPercent.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.gcDiskDrivesPercent.BackFrame.FrameWidth = 0
        Me.gcDiskDrivesPercent.InternalBackgroundPaint = False
        Me.gcDiskDrivesPercent.Location = New System.Drawing.Point(166, 28)
        Me.gcDiskDrivesPercent.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.gcDiskDrivesPercent.Name = "gcDiskDrivesPercent"
        NumericIndicator2.BackColor = System.Drawing.Color.Transparent
        NumericIndicator2.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator2.BorderColor = System.Drawing.Color.Gainsboro
        NumericIndicator2.BorderWidth = 0
        NumericIndicator2.DecimalColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        NumericIndicator2.DigitColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        NumericIndicator2.Digits = 4
        NumericIndicator2.IndicatorStyle = Dundas.Gauges.WinControl.NumericIndicatorStyle.Mechanical
        NumericIndicator2.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        NumericIndicator2.Location.X = 0
        NumericIndicator2.Location.Y = 0
        NumericIndicator2.Name = "Indicator1"
        NumericIndicator2.Parent = ""
        NumericIndicator2.ShowDecimalPoint = True
        NumericIndicator2.ShowLeadingZeros = False
        NumericIndicator2.Size.Height = 99
        NumericIndicator2.Size.Width = 99
        NumericIndicator2.Value = 0
        Me.gcDiskDrivesPercent.NumericIndicators.Add(NumericIndicator2)
        Me.gcDiskDrivesPercent.Size = New System.Drawing.Size(58, 23)
        Me.gcDiskDrivesPercent.TabIndex = 57
        InputValue2.Name = "Default"
        Me.gcDiskDrivesPercent.Values.Add(InputValue2)
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(145, 29)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(20, 20)
        Me.Label6.TabIndex = 56
        Me.Label6.Text = "="
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(66, 29)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(20, 20)
        Me.Label5.TabIndex = 55
        Me.Label5.Text = "/"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(8, 6)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 20)
        Me.Label3.TabIndex = 45
        Me.Label3.Text = "Attached"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gcDiskDrivesUsed
        '
        Me.gcDiskDrivesUsed.BackColor = System.Drawing.Color.CornflowerBlue
        Me.gcDiskDrivesUsed.BackFrame.BackColor = System.Drawing.Color.Black
        Me.gcDiskDrivesUsed.BackFrame.BackGradientEndColor = System.Drawing.Color.White
        Me.gcDiskDrivesUsed.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.gcDiskDrivesUsed.BackFrame.BorderColor = System.Drawing.Color.Gainsboro
        Me.gcDiskDrivesUsed.BackFrame.BorderWidth = 2
        Me.gcDiskDrivesUsed.BackFrame.FrameColor = System.Drawing.Color.DarkGray
        Me.gcDiskDrivesUsed.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.gcDiskDrivesUsed.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.gcDiskDrivesUsed.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.gcDiskDrivesUsed.BackFrame.FrameWidth = 0
        Me.gcDiskDrivesUsed.InternalBackgroundPaint = False
        Me.gcDiskDrivesUsed.Location = New System.Drawing.Point(7, 28)
        Me.gcDiskDrivesUsed.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.gcDiskDrivesUsed.Name = "gcDiskDrivesUsed"
        NumericIndicator3.BackColor = System.Drawing.Color.Transparent
        NumericIndicator3.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator3.BorderColor = System.Drawing.Color.Gainsboro
        NumericIndicator3.BorderWidth = 0
        NumericIndicator3.DecimalColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        NumericIndicator3.Decimals = 0
        NumericIndicator3.DigitColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        NumericIndicator3.Digits = 5
        NumericIndicator3.IndicatorStyle = Dundas.Gauges.WinControl.NumericIndicatorStyle.Mechanical
        NumericIndicator3.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        NumericIndicator3.Location.X = 0
        NumericIndicator3.Location.Y = 0
        NumericIndicator3.Name = "Indicator1"
        NumericIndicator3.Parent = ""
        NumericIndicator3.ShowLeadingZeros = False
        NumericIndicator3.Size.Height = 99
        NumericIndicator3.Size.Width = 99
        NumericIndicator3.Value = 0
        Me.gcDiskDrivesUsed.NumericIndicators.Add(NumericIndicator3)
        Me.gcDiskDrivesUsed.Size = New System.Drawing.Size(58, 23)
        Me.gcDiskDrivesUsed.TabIndex = 39
        InputValue3.Name = "Default"
        Me.gcDiskDrivesUsed.Values.Add(InputValue3)
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(84, 6)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 20)
        Me.Label1.TabIndex = 53
        Me.Label1.Text = "Max"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gcDiskDrivesMax
        '
        Me.gcDiskDrivesMax.BackColor = System.Drawing.Color.CornflowerBlue
        Me.gcDiskDrivesMax.BackFrame.BackColor = System.Drawing.Color.Black
        Me.gcDiskDrivesMax.BackFrame.BackGradientEndColor = System.Drawing.Color.White
        Me.gcDiskDrivesMax.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.gcDiskDrivesMax.BackFrame.BorderColor = System.Drawing.Color.Gainsboro
        Me.gcDiskDrivesMax.BackFrame.BorderWidth = 2
        Me.gcDiskDrivesMax.BackFrame.FrameColor = System.Drawing.Color.DarkGray
        Me.gcDiskDrivesMax.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.gcDiskDrivesMax.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.gcDiskDrivesMax.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.gcDiskDrivesMax.BackFrame.FrameWidth = 0
        Me.gcDiskDrivesMax.InternalBackgroundPaint = False
        Me.gcDiskDrivesMax.Location = New System.Drawing.Point(86, 28)
        Me.gcDiskDrivesMax.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.gcDiskDrivesMax.Name = "gcDiskDrivesMax"
        NumericIndicator4.BackColor = System.Drawing.Color.Transparent
        NumericIndicator4.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator4.BorderColor = System.Drawing.Color.Gainsboro
        NumericIndicator4.BorderWidth = 0
        NumericIndicator4.DecimalColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        NumericIndicator4.Decimals = 0
        NumericIndicator4.DigitColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        NumericIndicator4.Digits = 5
        NumericIndicator4.IndicatorStyle = Dundas.Gauges.WinControl.NumericIndicatorStyle.Mechanical
        NumericIndicator4.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        NumericIndicator4.Location.X = 0
        NumericIndicator4.Location.Y = 0
        NumericIndicator4.Name = "Indicator1"
        NumericIndicator4.Parent = ""
        NumericIndicator4.ShowLeadingZeros = False
        NumericIndicator4.Size.Height = 99
        NumericIndicator4.Size.Width = 99
        NumericIndicator4.Value = 0
        Me.gcDiskDrivesMax.NumericIndicators.Add(NumericIndicator4)
        Me.gcDiskDrivesMax.Size = New System.Drawing.Size(58, 23)
        Me.gcDiskDrivesMax.TabIndex = 52
        InputValue4.Name = "Default"
        Me.gcDiskDrivesMax.Values.Add(InputValue4)
        '
        'CapacityAllocations
        '
        Me.CapacityAllocations.Controls.Add(Me.lblTotalHotSpares)
        Me.CapacityAllocations.Controls.Add(Me.gcMaximumCapacity)
        Me.CapacityAllocations.Controls.Add(Me.Label2)
        Me.CapacityAllocations.Controls.Add(Me.gcNetUsable)
        Me.CapacityAllocations.Controls.Add(Me.lblNet)
        Me.CapacityAllocations.Controls.Add(Me.gcCapacity)
        Me.CapacityAllocations.Location = New System.Drawing.Point(4, 25)
        Me.CapacityAllocations.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.CapacityAllocations.Name = "CapacityAllocations"
        Me.CapacityAllocations.Padding = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.CapacityAllocations.Size = New System.Drawing.Size(228, 500)
        Me.CapacityAllocations.TabIndex = 1
        Me.CapacityAllocations.Text = "Capacity Allocations"
        Me.CapacityAllocations.UseVisualStyleBackColor = True
        '
        'lblTotalHotSpares
        '
        Me.lblTotalHotSpares.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalHotSpares.ForeColor = System.Drawing.Color.Red
        Me.lblTotalHotSpares.Location = New System.Drawing.Point(8, 322)
        Me.lblTotalHotSpares.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblTotalHotSpares.Name = "lblTotalHotSpares"
        Me.lblTotalHotSpares.Size = New System.Drawing.Size(208, 48)
        Me.lblTotalHotSpares.TabIndex = 57
        Me.lblTotalHotSpares.Text = "CALCULATIONS STILL UNDER DEVELOPMENT"
        '
        'gcMaximumCapacity
        '
        Me.gcMaximumCapacity.BackColor = System.Drawing.Color.LightSteelBlue
        Me.gcMaximumCapacity.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.gcMaximumCapacity.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.gcMaximumCapacity.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.gcMaximumCapacity.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        Me.gcMaximumCapacity.BackFrame.FrameWidth = 5
        Me.gcMaximumCapacity.InternalBackgroundPaint = False
        LinearGauge1.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        LinearGauge1.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        LinearGauge1.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        LinearGauge1.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        LinearGauge1.BackFrame.FrameWidth = 5
        LinearGauge1.Location.X = 0
        LinearGauge1.Location.Y = 0
        LinearGauge1.Name = "Default"
        LinearGauge1.Orientation = Dundas.Gauges.WinControl.GaugeOrientation.Auto
        LinearPointer1.FillColor = System.Drawing.Color.PaleGreen
        LinearPointer1.FillGradientEndColor = System.Drawing.Color.PaleGreen
        LinearPointer1.FillGradientType = Dundas.Gauges.WinControl.GradientType.None
        LinearPointer1.Name = "Default"
        LinearPointer1.Placement = Dundas.Gauges.WinControl.Placement.Outside
        LinearPointer1.ThermometerBackColor = System.Drawing.Color.Empty
        LinearPointer1.ThermometerBackGradientEndColor = System.Drawing.Color.Empty
        LinearPointer1.ThermometerBulbSize = 0
        LinearPointer1.Type = Dundas.Gauges.WinControl.LinearPointerType.Thermometer
        LinearGauge1.Pointers.Add(LinearPointer1)
        LinearScale1.BorderWidth = 1
        LinearScale1.FillColor = System.Drawing.Color.White
        LinearScale1.FillGradientEndColor = System.Drawing.Color.Black
        LinearScale1.LabelStyle.TextColor = System.Drawing.Color.White
        LinearScale1.MajorTickMark.FillColor = System.Drawing.Color.White
        LinearScale1.MajorTickMark.Width = 3
        LinearScale1.MinorTickMark.FillColor = System.Drawing.Color.White
        LinearScale1.MinorTickMark.Width = 2
        LinearScale1.Name = "Default"
        LinearScale1.TickMarksOnTop = True
        LinearScale1.Width = 3
        LinearGauge1.Scales.Add(LinearScale1)
        LinearGauge1.Size.Height = 100
        LinearGauge1.Size.Width = 100
        Me.gcMaximumCapacity.LinearGauges.Add(LinearGauge1)
        Me.gcMaximumCapacity.Location = New System.Drawing.Point(8, 60)
        Me.gcMaximumCapacity.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.gcMaximumCapacity.Name = "gcMaximumCapacity"
        Me.gcMaximumCapacity.Size = New System.Drawing.Size(208, 92)
        Me.gcMaximumCapacity.TabIndex = 52
        InputValue5.Name = "Default"
        Me.gcMaximumCapacity.Values.Add(InputValue5)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(5, 6)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(256, 20)
        Me.Label2.TabIndex = 53
        Me.Label2.Text = "Marketing Raw Capacity (TB)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.gcNetUsable.Location = New System.Drawing.Point(8, 188)
        Me.gcNetUsable.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.gcNetUsable.Name = "gcNetUsable"
        NumericIndicator5.BackColor = System.Drawing.Color.Transparent
        NumericIndicator5.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator5.BorderColor = System.Drawing.Color.Gainsboro
        NumericIndicator5.BorderWidth = 0
        NumericIndicator5.DecimalColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        NumericIndicator5.Decimals = 3
        NumericIndicator5.DigitColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        NumericIndicator5.Digits = 7
        NumericIndicator5.IndicatorStyle = Dundas.Gauges.WinControl.NumericIndicatorStyle.Mechanical
        NumericIndicator5.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        NumericIndicator5.Location.X = 0
        NumericIndicator5.Location.Y = 0
        NumericIndicator5.Name = "Indicator1"
        NumericIndicator5.Parent = ""
        NumericIndicator5.ShowDecimalPoint = True
        NumericIndicator5.ShowLeadingZeros = False
        NumericIndicator5.Size.Height = 99
        NumericIndicator5.Size.Width = 99
        NumericIndicator5.Value = 0
        Me.gcNetUsable.NumericIndicators.Add(NumericIndicator5)
        Me.gcNetUsable.Size = New System.Drawing.Size(115, 23)
        Me.gcNetUsable.TabIndex = 54
        InputValue6.Name = "Default"
        Me.gcNetUsable.Values.Add(InputValue6)
        '
        'lblNet
        '
        Me.lblNet.AutoSize = True
        Me.lblNet.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNet.Location = New System.Drawing.Point(5, 167)
        Me.lblNet.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblNet.Name = "lblNet"
        Me.lblNet.Size = New System.Drawing.Size(225, 20)
        Me.lblNet.TabIndex = 55
        Me.lblNet.Text = "Net Usable Capacity (TB)"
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
        Me.gcCapacity.BackFrame.FrameWidth = 0
        Me.gcCapacity.InternalBackgroundPaint = False
        Me.gcCapacity.Location = New System.Drawing.Point(8, 30)
        Me.gcCapacity.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.gcCapacity.Name = "gcCapacity"
        NumericIndicator6.BackColor = System.Drawing.Color.Transparent
        NumericIndicator6.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator6.BorderColor = System.Drawing.Color.Gainsboro
        NumericIndicator6.BorderWidth = 0
        NumericIndicator6.DecimalColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        NumericIndicator6.Decimals = 3
        NumericIndicator6.DigitColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        NumericIndicator6.Digits = 7
        NumericIndicator6.IndicatorStyle = Dundas.Gauges.WinControl.NumericIndicatorStyle.Mechanical
        NumericIndicator6.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        NumericIndicator6.Location.X = 0
        NumericIndicator6.Location.Y = 0
        NumericIndicator6.Name = "Indicator1"
        NumericIndicator6.Parent = ""
        NumericIndicator6.ShowDecimalPoint = True
        NumericIndicator6.ShowLeadingZeros = False
        NumericIndicator6.Size.Height = 99
        NumericIndicator6.Size.Width = 99
        NumericIndicator6.Value = 0
        Me.gcCapacity.NumericIndicators.Add(NumericIndicator6)
        Me.gcCapacity.Size = New System.Drawing.Size(115, 23)
        Me.gcCapacity.TabIndex = 56
        InputValue7.Name = "Default"
        Me.gcCapacity.Values.Add(InputValue7)
        '
        'mnuWorkbench
        '
        Me.mnuWorkbench.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuWorkbenchPlatforms, Me.mnuWorkbenchCut, Me.mnuWorkbenchCopy, Me.mnuWorkbenchPaste, Me.mnuWorkbenchDelete})
        Me.mnuWorkbench.Name = "ContextMenuStrip1"
        Me.mnuWorkbench.Size = New System.Drawing.Size(184, 124)
        '
        'mnuWorkbenchPlatforms
        '
        Me.mnuWorkbenchPlatforms.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuWorkbenchPlatformsAddPlatform})
        Me.mnuWorkbenchPlatforms.Image = CType(resources.GetObject("mnuWorkbenchPlatforms.Image"), System.Drawing.Image)
        Me.mnuWorkbenchPlatforms.Name = "mnuWorkbenchPlatforms"
        Me.mnuWorkbenchPlatforms.Size = New System.Drawing.Size(183, 24)
        Me.mnuWorkbenchPlatforms.Text = "Platforms"
        '
        'mnuWorkbenchPlatformsAddPlatform
        '
        Me.mnuWorkbenchPlatformsAddPlatform.Image = CType(resources.GetObject("mnuWorkbenchPlatformsAddPlatform.Image"), System.Drawing.Image)
        Me.mnuWorkbenchPlatformsAddPlatform.Name = "mnuWorkbenchPlatformsAddPlatform"
        Me.mnuWorkbenchPlatformsAddPlatform.Size = New System.Drawing.Size(167, 24)
        Me.mnuWorkbenchPlatformsAddPlatform.Text = "Add Platform"
        '
        'mnuWorkbenchCut
        '
        Me.mnuWorkbenchCut.Enabled = False
        Me.mnuWorkbenchCut.Image = CType(resources.GetObject("mnuWorkbenchCut.Image"), System.Drawing.Image)
        Me.mnuWorkbenchCut.Name = "mnuWorkbenchCut"
        Me.mnuWorkbenchCut.Size = New System.Drawing.Size(183, 24)
        Me.mnuWorkbenchCut.Text = "Cut Platform"
        '
        'mnuWorkbenchCopy
        '
        Me.mnuWorkbenchCopy.Enabled = False
        Me.mnuWorkbenchCopy.Image = CType(resources.GetObject("mnuWorkbenchCopy.Image"), System.Drawing.Image)
        Me.mnuWorkbenchCopy.Name = "mnuWorkbenchCopy"
        Me.mnuWorkbenchCopy.Size = New System.Drawing.Size(183, 24)
        Me.mnuWorkbenchCopy.Text = "Copy Platform"
        '
        'mnuWorkbenchPaste
        '
        Me.mnuWorkbenchPaste.Enabled = False
        Me.mnuWorkbenchPaste.Image = CType(resources.GetObject("mnuWorkbenchPaste.Image"), System.Drawing.Image)
        Me.mnuWorkbenchPaste.Name = "mnuWorkbenchPaste"
        Me.mnuWorkbenchPaste.Size = New System.Drawing.Size(183, 24)
        Me.mnuWorkbenchPaste.Text = "Paste Platform"
        '
        'mnuWorkbenchDelete
        '
        Me.mnuWorkbenchDelete.Enabled = False
        Me.mnuWorkbenchDelete.Image = CType(resources.GetObject("mnuWorkbenchDelete.Image"), System.Drawing.Image)
        Me.mnuWorkbenchDelete.Name = "mnuWorkbenchDelete"
        Me.mnuWorkbenchDelete.Size = New System.Drawing.Size(183, 24)
        Me.mnuWorkbenchDelete.Text = "Delete Platform"
        '
        'mnuDisks
        '
        Me.mnuDisks.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDisksAddOneDisk, Me.mnuDisksResizeDiskPool, Me.mnuDisksCut, Me.mnuCopySolution, Me.mnuPasteSolution, Me.mnuDeleteSolution})
        Me.mnuDisks.Name = "ContextMenuStrip1"
        Me.mnuDisks.Size = New System.Drawing.Size(254, 148)
        '
        'mnuDisksAddOneDisk
        '
        Me.mnuDisksAddOneDisk.Image = CType(resources.GetObject("mnuDisksAddOneDisk.Image"), System.Drawing.Image)
        Me.mnuDisksAddOneDisk.Name = "mnuDisksAddOneDisk"
        Me.mnuDisksAddOneDisk.Size = New System.Drawing.Size(253, 24)
        Me.mnuDisksAddOneDisk.Text = "Add One Disk to Disk Pool"
        '
        'mnuDisksResizeDiskPool
        '
        Me.mnuDisksResizeDiskPool.Image = CType(resources.GetObject("mnuDisksResizeDiskPool.Image"), System.Drawing.Image)
        Me.mnuDisksResizeDiskPool.Name = "mnuDisksResizeDiskPool"
        Me.mnuDisksResizeDiskPool.Size = New System.Drawing.Size(253, 24)
        Me.mnuDisksResizeDiskPool.Text = "Resize Disk Pool"
        '
        'mnuDisksCut
        '
        Me.mnuDisksCut.Enabled = False
        Me.mnuDisksCut.Image = CType(resources.GetObject("mnuDisksCut.Image"), System.Drawing.Image)
        Me.mnuDisksCut.Name = "mnuDisksCut"
        Me.mnuDisksCut.Size = New System.Drawing.Size(253, 24)
        Me.mnuDisksCut.Text = "Cut Disk Pool"
        '
        'mnuCopySolution
        '
        Me.mnuCopySolution.Enabled = False
        Me.mnuCopySolution.Image = CType(resources.GetObject("mnuCopySolution.Image"), System.Drawing.Image)
        Me.mnuCopySolution.Name = "mnuCopySolution"
        Me.mnuCopySolution.Size = New System.Drawing.Size(253, 24)
        Me.mnuCopySolution.Text = "Copy Disk Pool"
        '
        'mnuPasteSolution
        '
        Me.mnuPasteSolution.Enabled = False
        Me.mnuPasteSolution.Image = CType(resources.GetObject("mnuPasteSolution.Image"), System.Drawing.Image)
        Me.mnuPasteSolution.Name = "mnuPasteSolution"
        Me.mnuPasteSolution.Size = New System.Drawing.Size(253, 24)
        Me.mnuPasteSolution.Text = "Paste Disk Pool"
        '
        'mnuDeleteSolution
        '
        Me.mnuDeleteSolution.Image = CType(resources.GetObject("mnuDeleteSolution.Image"), System.Drawing.Image)
        Me.mnuDeleteSolution.Name = "mnuDeleteSolution"
        Me.mnuDeleteSolution.Size = New System.Drawing.Size(253, 24)
        Me.mnuDeleteSolution.Text = "Delete Disk Pool"
        '
        'mnuPlatforms
        '
        Me.mnuPlatforms.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPlatformsDisks, Me.mnuPlatformsProvisioning, Me.mnuPlatformsLUNProvisioning, Me.mnuPlatformsCut, Me.mnuPlatformsCopy, Me.mnuPlatformsPaste, Me.mnuPlatformsDelete, Me.mnuPlatformsConvert})
        Me.mnuPlatforms.Name = "ContextMenuStrip1"
        Me.mnuPlatforms.Size = New System.Drawing.Size(215, 196)
        '
        'mnuPlatformsDisks
        '
        Me.mnuPlatformsDisks.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPlatformsDisksAddFibreChannelDisk, Me.mnuPlatformsDisksAddSASDisk, Me.mnuPlatformsDisksAddSATADisk})
        Me.mnuPlatformsDisks.Image = CType(resources.GetObject("mnuPlatformsDisks.Image"), System.Drawing.Image)
        Me.mnuPlatformsDisks.Name = "mnuPlatformsDisks"
        Me.mnuPlatformsDisks.Size = New System.Drawing.Size(214, 24)
        Me.mnuPlatformsDisks.Text = "Disk Provisioning"
        '
        'mnuPlatformsDisksAddFibreChannelDisk
        '
        Me.mnuPlatformsDisksAddFibreChannelDisk.Image = CType(resources.GetObject("mnuPlatformsDisksAddFibreChannelDisk.Image"), System.Drawing.Image)
        Me.mnuPlatformsDisksAddFibreChannelDisk.Name = "mnuPlatformsDisksAddFibreChannelDisk"
        Me.mnuPlatformsDisksAddFibreChannelDisk.Size = New System.Drawing.Size(232, 24)
        Me.mnuPlatformsDisksAddFibreChannelDisk.Text = "Add Fibre Channel Disk"
        '
        'mnuPlatformsDisksAddSASDisk
        '
        Me.mnuPlatformsDisksAddSASDisk.Image = CType(resources.GetObject("mnuPlatformsDisksAddSASDisk.Image"), System.Drawing.Image)
        Me.mnuPlatformsDisksAddSASDisk.Name = "mnuPlatformsDisksAddSASDisk"
        Me.mnuPlatformsDisksAddSASDisk.Size = New System.Drawing.Size(232, 24)
        Me.mnuPlatformsDisksAddSASDisk.Text = "Add SAS Disk"
        '
        'mnuPlatformsDisksAddSATADisk
        '
        Me.mnuPlatformsDisksAddSATADisk.Image = CType(resources.GetObject("mnuPlatformsDisksAddSATADisk.Image"), System.Drawing.Image)
        Me.mnuPlatformsDisksAddSATADisk.Name = "mnuPlatformsDisksAddSATADisk"
        Me.mnuPlatformsDisksAddSATADisk.Size = New System.Drawing.Size(232, 24)
        Me.mnuPlatformsDisksAddSATADisk.Text = "Add SATA Disk"
        '
        'mnuPlatformsProvisioning
        '
        Me.mnuPlatformsProvisioning.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPlatformsProvisioningAddTraditionalVol, Me.mnuPlatformsProvisioningAddAggregate, Me.mnuPlatformsProvisioningAddFlexVol})
        Me.mnuPlatformsProvisioning.Image = CType(resources.GetObject("mnuPlatformsProvisioning.Image"), System.Drawing.Image)
        Me.mnuPlatformsProvisioning.Name = "mnuPlatformsProvisioning"
        Me.mnuPlatformsProvisioning.Size = New System.Drawing.Size(214, 24)
        Me.mnuPlatformsProvisioning.Text = "Flexible Provisioning"
        '
        'mnuPlatformsProvisioningAddTraditionalVol
        '
        Me.mnuPlatformsProvisioningAddTraditionalVol.Image = CType(resources.GetObject("mnuPlatformsProvisioningAddTraditionalVol.Image"), System.Drawing.Image)
        Me.mnuPlatformsProvisioningAddTraditionalVol.Name = "mnuPlatformsProvisioningAddTraditionalVol"
        Me.mnuPlatformsProvisioningAddTraditionalVol.Size = New System.Drawing.Size(208, 24)
        Me.mnuPlatformsProvisioningAddTraditionalVol.Text = "Add Traditional Vol"
        '
        'mnuPlatformsProvisioningAddAggregate
        '
        Me.mnuPlatformsProvisioningAddAggregate.Image = CType(resources.GetObject("mnuPlatformsProvisioningAddAggregate.Image"), System.Drawing.Image)
        Me.mnuPlatformsProvisioningAddAggregate.Name = "mnuPlatformsProvisioningAddAggregate"
        Me.mnuPlatformsProvisioningAddAggregate.Size = New System.Drawing.Size(208, 24)
        Me.mnuPlatformsProvisioningAddAggregate.Text = "Add Aggregate"
        '
        'mnuPlatformsProvisioningAddFlexVol
        '
        Me.mnuPlatformsProvisioningAddFlexVol.Image = CType(resources.GetObject("mnuPlatformsProvisioningAddFlexVol.Image"), System.Drawing.Image)
        Me.mnuPlatformsProvisioningAddFlexVol.Name = "mnuPlatformsProvisioningAddFlexVol"
        Me.mnuPlatformsProvisioningAddFlexVol.Size = New System.Drawing.Size(208, 24)
        Me.mnuPlatformsProvisioningAddFlexVol.Text = "Add FlexVol"
        '
        'mnuPlatformsLUNProvisioning
        '
        Me.mnuPlatformsLUNProvisioning.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPlatformsLUNProvisioningAddLUN, Me.mnuPlatformsLUNProvisioningAddMetaLUN})
        Me.mnuPlatformsLUNProvisioning.Image = CType(resources.GetObject("mnuPlatformsLUNProvisioning.Image"), System.Drawing.Image)
        Me.mnuPlatformsLUNProvisioning.Name = "mnuPlatformsLUNProvisioning"
        Me.mnuPlatformsLUNProvisioning.Size = New System.Drawing.Size(214, 24)
        Me.mnuPlatformsLUNProvisioning.Text = "LUN Provisioning"
        '
        'mnuPlatformsLUNProvisioningAddLUN
        '
        Me.mnuPlatformsLUNProvisioningAddLUN.Image = CType(resources.GetObject("mnuPlatformsLUNProvisioningAddLUN.Image"), System.Drawing.Image)
        Me.mnuPlatformsLUNProvisioningAddLUN.Name = "mnuPlatformsLUNProvisioningAddLUN"
        Me.mnuPlatformsLUNProvisioningAddLUN.Size = New System.Drawing.Size(172, 24)
        Me.mnuPlatformsLUNProvisioningAddLUN.Text = "Add LUN"
        '
        'mnuPlatformsLUNProvisioningAddMetaLUN
        '
        Me.mnuPlatformsLUNProvisioningAddMetaLUN.Image = CType(resources.GetObject("mnuPlatformsLUNProvisioningAddMetaLUN.Image"), System.Drawing.Image)
        Me.mnuPlatformsLUNProvisioningAddMetaLUN.Name = "mnuPlatformsLUNProvisioningAddMetaLUN"
        Me.mnuPlatformsLUNProvisioningAddMetaLUN.Size = New System.Drawing.Size(172, 24)
        Me.mnuPlatformsLUNProvisioningAddMetaLUN.Text = "Add MetaLUN"
        '
        'mnuPlatformsCut
        '
        Me.mnuPlatformsCut.Enabled = False
        Me.mnuPlatformsCut.Image = CType(resources.GetObject("mnuPlatformsCut.Image"), System.Drawing.Image)
        Me.mnuPlatformsCut.Name = "mnuPlatformsCut"
        Me.mnuPlatformsCut.Size = New System.Drawing.Size(214, 24)
        Me.mnuPlatformsCut.Text = "Cut Platform"
        '
        'mnuPlatformsCopy
        '
        Me.mnuPlatformsCopy.Enabled = False
        Me.mnuPlatformsCopy.Image = CType(resources.GetObject("mnuPlatformsCopy.Image"), System.Drawing.Image)
        Me.mnuPlatformsCopy.Name = "mnuPlatformsCopy"
        Me.mnuPlatformsCopy.Size = New System.Drawing.Size(214, 24)
        Me.mnuPlatformsCopy.Text = "Copy Platform"
        '
        'mnuPlatformsPaste
        '
        Me.mnuPlatformsPaste.Enabled = False
        Me.mnuPlatformsPaste.Image = CType(resources.GetObject("mnuPlatformsPaste.Image"), System.Drawing.Image)
        Me.mnuPlatformsPaste.Name = "mnuPlatformsPaste"
        Me.mnuPlatformsPaste.Size = New System.Drawing.Size(214, 24)
        Me.mnuPlatformsPaste.Text = "Paste Platform"
        '
        'mnuPlatformsDelete
        '
        Me.mnuPlatformsDelete.Image = CType(resources.GetObject("mnuPlatformsDelete.Image"), System.Drawing.Image)
        Me.mnuPlatformsDelete.Name = "mnuPlatformsDelete"
        Me.mnuPlatformsDelete.Size = New System.Drawing.Size(214, 24)
        Me.mnuPlatformsDelete.Text = "Delete Platform"
        '
        'mnuPlatformsConvert
        '
        Me.mnuPlatformsConvert.Image = CType(resources.GetObject("mnuPlatformsConvert.Image"), System.Drawing.Image)
        Me.mnuPlatformsConvert.Name = "mnuPlatformsConvert"
        Me.mnuPlatformsConvert.Size = New System.Drawing.Size(214, 24)
        Me.mnuPlatformsConvert.Text = "Convert Platform"
        '
        'mnuFibreChannelDiskPools
        '
        Me.mnuFibreChannelDiskPools.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFibreChannelDiskPoolsAddFibreChannelDisk, Me.mnuFibreChannelDiskPoolsCut, Me.mnuFibreChannelDiskPoolsCopy, Me.mnuFibreChannelDiskPoolsPaste, Me.mnuFibreChannelDiskPoolsDelete})
        Me.mnuFibreChannelDiskPools.Name = "ContextMenuStrip1"
        Me.mnuFibreChannelDiskPools.Size = New System.Drawing.Size(249, 124)
        '
        'mnuFibreChannelDiskPoolsAddFibreChannelDisk
        '
        Me.mnuFibreChannelDiskPoolsAddFibreChannelDisk.Image = CType(resources.GetObject("mnuFibreChannelDiskPoolsAddFibreChannelDisk.Image"), System.Drawing.Image)
        Me.mnuFibreChannelDiskPoolsAddFibreChannelDisk.Name = "mnuFibreChannelDiskPoolsAddFibreChannelDisk"
        Me.mnuFibreChannelDiskPoolsAddFibreChannelDisk.Size = New System.Drawing.Size(248, 24)
        Me.mnuFibreChannelDiskPoolsAddFibreChannelDisk.Text = "Add Fibre Channel Disk"
        '
        'mnuFibreChannelDiskPoolsCut
        '
        Me.mnuFibreChannelDiskPoolsCut.Enabled = False
        Me.mnuFibreChannelDiskPoolsCut.Image = CType(resources.GetObject("mnuFibreChannelDiskPoolsCut.Image"), System.Drawing.Image)
        Me.mnuFibreChannelDiskPoolsCut.Name = "mnuFibreChannelDiskPoolsCut"
        Me.mnuFibreChannelDiskPoolsCut.Size = New System.Drawing.Size(248, 24)
        Me.mnuFibreChannelDiskPoolsCut.Text = "Cut Fibre Channel Disk"
        '
        'mnuFibreChannelDiskPoolsCopy
        '
        Me.mnuFibreChannelDiskPoolsCopy.Enabled = False
        Me.mnuFibreChannelDiskPoolsCopy.Image = CType(resources.GetObject("mnuFibreChannelDiskPoolsCopy.Image"), System.Drawing.Image)
        Me.mnuFibreChannelDiskPoolsCopy.Name = "mnuFibreChannelDiskPoolsCopy"
        Me.mnuFibreChannelDiskPoolsCopy.Size = New System.Drawing.Size(248, 24)
        Me.mnuFibreChannelDiskPoolsCopy.Text = "Copy Fibre Channel Disk"
        '
        'mnuFibreChannelDiskPoolsPaste
        '
        Me.mnuFibreChannelDiskPoolsPaste.Enabled = False
        Me.mnuFibreChannelDiskPoolsPaste.Image = CType(resources.GetObject("mnuFibreChannelDiskPoolsPaste.Image"), System.Drawing.Image)
        Me.mnuFibreChannelDiskPoolsPaste.Name = "mnuFibreChannelDiskPoolsPaste"
        Me.mnuFibreChannelDiskPoolsPaste.Size = New System.Drawing.Size(248, 24)
        Me.mnuFibreChannelDiskPoolsPaste.Text = "Paste Fibre Channel Disk"
        '
        'mnuFibreChannelDiskPoolsDelete
        '
        Me.mnuFibreChannelDiskPoolsDelete.Image = CType(resources.GetObject("mnuFibreChannelDiskPoolsDelete.Image"), System.Drawing.Image)
        Me.mnuFibreChannelDiskPoolsDelete.Name = "mnuFibreChannelDiskPoolsDelete"
        Me.mnuFibreChannelDiskPoolsDelete.Size = New System.Drawing.Size(248, 24)
        Me.mnuFibreChannelDiskPoolsDelete.Text = "Delete Fibre Channel Disk"
        '
        'mnuSASDiskPools
        '
        Me.mnuSASDiskPools.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSASDiskPoolsAddSASDisk, Me.mnuSASDiskPoolsCut, Me.mnuSASDiskPoolsCopy, Me.mnuSASDiskPoolsPaste, Me.mnuSASDiskPoolsDelete})
        Me.mnuSASDiskPools.Name = "ContextMenuStrip1"
        Me.mnuSASDiskPools.Size = New System.Drawing.Size(185, 124)
        '
        'mnuSASDiskPoolsAddSASDisk
        '
        Me.mnuSASDiskPoolsAddSASDisk.Image = CType(resources.GetObject("mnuSASDiskPoolsAddSASDisk.Image"), System.Drawing.Image)
        Me.mnuSASDiskPoolsAddSASDisk.Name = "mnuSASDiskPoolsAddSASDisk"
        Me.mnuSASDiskPoolsAddSASDisk.Size = New System.Drawing.Size(184, 24)
        Me.mnuSASDiskPoolsAddSASDisk.Text = "Add SAS Disk"
        '
        'mnuSASDiskPoolsCut
        '
        Me.mnuSASDiskPoolsCut.Enabled = False
        Me.mnuSASDiskPoolsCut.Image = CType(resources.GetObject("mnuSASDiskPoolsCut.Image"), System.Drawing.Image)
        Me.mnuSASDiskPoolsCut.Name = "mnuSASDiskPoolsCut"
        Me.mnuSASDiskPoolsCut.Size = New System.Drawing.Size(184, 24)
        Me.mnuSASDiskPoolsCut.Text = "Cut SAS Disk"
        '
        'mnuSASDiskPoolsCopy
        '
        Me.mnuSASDiskPoolsCopy.Enabled = False
        Me.mnuSASDiskPoolsCopy.Image = CType(resources.GetObject("mnuSASDiskPoolsCopy.Image"), System.Drawing.Image)
        Me.mnuSASDiskPoolsCopy.Name = "mnuSASDiskPoolsCopy"
        Me.mnuSASDiskPoolsCopy.Size = New System.Drawing.Size(184, 24)
        Me.mnuSASDiskPoolsCopy.Text = "Copy SAS Disk"
        '
        'mnuSASDiskPoolsPaste
        '
        Me.mnuSASDiskPoolsPaste.Enabled = False
        Me.mnuSASDiskPoolsPaste.Image = CType(resources.GetObject("mnuSASDiskPoolsPaste.Image"), System.Drawing.Image)
        Me.mnuSASDiskPoolsPaste.Name = "mnuSASDiskPoolsPaste"
        Me.mnuSASDiskPoolsPaste.Size = New System.Drawing.Size(184, 24)
        Me.mnuSASDiskPoolsPaste.Text = "Paste SAS Disk"
        '
        'mnuSASDiskPoolsDelete
        '
        Me.mnuSASDiskPoolsDelete.Image = CType(resources.GetObject("mnuSASDiskPoolsDelete.Image"), System.Drawing.Image)
        Me.mnuSASDiskPoolsDelete.Name = "mnuSASDiskPoolsDelete"
        Me.mnuSASDiskPoolsDelete.Size = New System.Drawing.Size(184, 24)
        Me.mnuSASDiskPoolsDelete.Text = "Delete SAS Disk"
        '
        'mnuSATADiskPools
        '
        Me.mnuSATADiskPools.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSATADiskPoolsAddSATADisk, Me.mnuSATADiskPoolsCut, Me.mnuSATADiskPoolsCopy, Me.mnuSATADiskPoolsPaste, Me.mnuSATADiskPoolsDelete})
        Me.mnuSATADiskPools.Name = "ContextMenuStrip1"
        Me.mnuSATADiskPools.Size = New System.Drawing.Size(195, 124)
        '
        'mnuSATADiskPoolsAddSATADisk
        '
        Me.mnuSATADiskPoolsAddSATADisk.Image = CType(resources.GetObject("mnuSATADiskPoolsAddSATADisk.Image"), System.Drawing.Image)
        Me.mnuSATADiskPoolsAddSATADisk.Name = "mnuSATADiskPoolsAddSATADisk"
        Me.mnuSATADiskPoolsAddSATADisk.Size = New System.Drawing.Size(194, 24)
        Me.mnuSATADiskPoolsAddSATADisk.Text = "Add SATA Disk"
        '
        'mnuSATADiskPoolsCut
        '
        Me.mnuSATADiskPoolsCut.Enabled = False
        Me.mnuSATADiskPoolsCut.Image = CType(resources.GetObject("mnuSATADiskPoolsCut.Image"), System.Drawing.Image)
        Me.mnuSATADiskPoolsCut.Name = "mnuSATADiskPoolsCut"
        Me.mnuSATADiskPoolsCut.Size = New System.Drawing.Size(194, 24)
        Me.mnuSATADiskPoolsCut.Text = "Cut SATA Disk"
        '
        'mnuSATADiskPoolsCopy
        '
        Me.mnuSATADiskPoolsCopy.Enabled = False
        Me.mnuSATADiskPoolsCopy.Image = CType(resources.GetObject("mnuSATADiskPoolsCopy.Image"), System.Drawing.Image)
        Me.mnuSATADiskPoolsCopy.Name = "mnuSATADiskPoolsCopy"
        Me.mnuSATADiskPoolsCopy.Size = New System.Drawing.Size(194, 24)
        Me.mnuSATADiskPoolsCopy.Text = "Copy SATA Disk"
        '
        'mnuSATADiskPoolsPaste
        '
        Me.mnuSATADiskPoolsPaste.Enabled = False
        Me.mnuSATADiskPoolsPaste.Image = CType(resources.GetObject("mnuSATADiskPoolsPaste.Image"), System.Drawing.Image)
        Me.mnuSATADiskPoolsPaste.Name = "mnuSATADiskPoolsPaste"
        Me.mnuSATADiskPoolsPaste.Size = New System.Drawing.Size(194, 24)
        Me.mnuSATADiskPoolsPaste.Text = "Paste SATA Disk"
        '
        'mnuSATADiskPoolsDelete
        '
        Me.mnuSATADiskPoolsDelete.Image = CType(resources.GetObject("mnuSATADiskPoolsDelete.Image"), System.Drawing.Image)
        Me.mnuSATADiskPoolsDelete.Name = "mnuSATADiskPoolsDelete"
        Me.mnuSATADiskPoolsDelete.Size = New System.Drawing.Size(194, 24)
        Me.mnuSATADiskPoolsDelete.Text = "Delete SATA Disk"
        '
        'mnuTraditionalVols
        '
        Me.mnuTraditionalVols.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTraditionalVolsProvisioning})
        Me.mnuTraditionalVols.Name = "ContextMenuStrip1"
        Me.mnuTraditionalVols.Size = New System.Drawing.Size(215, 28)
        '
        'mnuTraditionalVolsProvisioning
        '
        Me.mnuTraditionalVolsProvisioning.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTraditionalVolsProvisioningAddTraditionalVol})
        Me.mnuTraditionalVolsProvisioning.Image = CType(resources.GetObject("mnuTraditionalVolsProvisioning.Image"), System.Drawing.Image)
        Me.mnuTraditionalVolsProvisioning.Name = "mnuTraditionalVolsProvisioning"
        Me.mnuTraditionalVolsProvisioning.Size = New System.Drawing.Size(214, 24)
        Me.mnuTraditionalVolsProvisioning.Text = "Flexible Provisioning"
        '
        'mnuTraditionalVolsProvisioningAddTraditionalVol
        '
        Me.mnuTraditionalVolsProvisioningAddTraditionalVol.Image = CType(resources.GetObject("mnuTraditionalVolsProvisioningAddTraditionalVol.Image"), System.Drawing.Image)
        Me.mnuTraditionalVolsProvisioningAddTraditionalVol.Name = "mnuTraditionalVolsProvisioningAddTraditionalVol"
        Me.mnuTraditionalVolsProvisioningAddTraditionalVol.Size = New System.Drawing.Size(208, 24)
        Me.mnuTraditionalVolsProvisioningAddTraditionalVol.Text = "Add Traditional Vol"
        '
        'mnuAggregates
        '
        Me.mnuAggregates.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAggregatesFlexibleProvisioning})
        Me.mnuAggregates.Name = "ContextMenuStrip1"
        Me.mnuAggregates.Size = New System.Drawing.Size(215, 28)
        '
        'mnuAggregatesFlexibleProvisioning
        '
        Me.mnuAggregatesFlexibleProvisioning.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAggregatesFlexibleProvisioningAddAggregate})
        Me.mnuAggregatesFlexibleProvisioning.Image = CType(resources.GetObject("mnuAggregatesFlexibleProvisioning.Image"), System.Drawing.Image)
        Me.mnuAggregatesFlexibleProvisioning.Name = "mnuAggregatesFlexibleProvisioning"
        Me.mnuAggregatesFlexibleProvisioning.Size = New System.Drawing.Size(214, 24)
        Me.mnuAggregatesFlexibleProvisioning.Text = "Flexible Provisioning"
        '
        'mnuAggregatesFlexibleProvisioningAddAggregate
        '
        Me.mnuAggregatesFlexibleProvisioningAddAggregate.Image = CType(resources.GetObject("mnuAggregatesFlexibleProvisioningAddAggregate.Image"), System.Drawing.Image)
        Me.mnuAggregatesFlexibleProvisioningAddAggregate.Name = "mnuAggregatesFlexibleProvisioningAddAggregate"
        Me.mnuAggregatesFlexibleProvisioningAddAggregate.Size = New System.Drawing.Size(181, 24)
        Me.mnuAggregatesFlexibleProvisioningAddAggregate.Text = "Add Aggregate"
        '
        'mnuSpecificFlexVol
        '
        Me.mnuSpecificFlexVol.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSpecificFlexVolLUNProvisioning, Me.mnuSpecificFlexVolResizeFlexVol, Me.mnuSpecificFlexVolCutFlexVol, Me.mnuSpecificFlexVolCopyFlexVol, Me.mnuSpecificFlexVolPasteFlexVol, Me.mnuSpecificFlexVolDeleteFlexVol})
        Me.mnuSpecificFlexVol.Name = "ContextMenuStrip1"
        Me.mnuSpecificFlexVol.Size = New System.Drawing.Size(192, 148)
        '
        'mnuSpecificFlexVolLUNProvisioning
        '
        Me.mnuSpecificFlexVolLUNProvisioning.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSpecificFlexVolLUNProvisioningAddLUN})
        Me.mnuSpecificFlexVolLUNProvisioning.Image = CType(resources.GetObject("mnuSpecificFlexVolLUNProvisioning.Image"), System.Drawing.Image)
        Me.mnuSpecificFlexVolLUNProvisioning.Name = "mnuSpecificFlexVolLUNProvisioning"
        Me.mnuSpecificFlexVolLUNProvisioning.Size = New System.Drawing.Size(191, 24)
        Me.mnuSpecificFlexVolLUNProvisioning.Text = "LUN Provisioning"
        '
        'mnuSpecificFlexVolResizeFlexVol
        '
        Me.mnuSpecificFlexVolResizeFlexVol.Image = CType(resources.GetObject("mnuSpecificFlexVolResizeFlexVol.Image"), System.Drawing.Image)
        Me.mnuSpecificFlexVolResizeFlexVol.Name = "mnuSpecificFlexVolResizeFlexVol"
        Me.mnuSpecificFlexVolResizeFlexVol.Size = New System.Drawing.Size(191, 24)
        Me.mnuSpecificFlexVolResizeFlexVol.Text = "Resize FlexVol"
        '
        'mnuSpecificFlexVolCutFlexVol
        '
        Me.mnuSpecificFlexVolCutFlexVol.Enabled = False
        Me.mnuSpecificFlexVolCutFlexVol.Image = CType(resources.GetObject("mnuSpecificFlexVolCutFlexVol.Image"), System.Drawing.Image)
        Me.mnuSpecificFlexVolCutFlexVol.Name = "mnuSpecificFlexVolCutFlexVol"
        Me.mnuSpecificFlexVolCutFlexVol.Size = New System.Drawing.Size(191, 24)
        Me.mnuSpecificFlexVolCutFlexVol.Text = "Cut FlexVol"
        '
        'mnuSpecificFlexVolCopyFlexVol
        '
        Me.mnuSpecificFlexVolCopyFlexVol.Enabled = False
        Me.mnuSpecificFlexVolCopyFlexVol.Image = CType(resources.GetObject("mnuSpecificFlexVolCopyFlexVol.Image"), System.Drawing.Image)
        Me.mnuSpecificFlexVolCopyFlexVol.Name = "mnuSpecificFlexVolCopyFlexVol"
        Me.mnuSpecificFlexVolCopyFlexVol.Size = New System.Drawing.Size(191, 24)
        Me.mnuSpecificFlexVolCopyFlexVol.Text = "Copy FlexVol"
        '
        'mnuSpecificFlexVolPasteFlexVol
        '
        Me.mnuSpecificFlexVolPasteFlexVol.Enabled = False
        Me.mnuSpecificFlexVolPasteFlexVol.Image = CType(resources.GetObject("mnuSpecificFlexVolPasteFlexVol.Image"), System.Drawing.Image)
        Me.mnuSpecificFlexVolPasteFlexVol.Name = "mnuSpecificFlexVolPasteFlexVol"
        Me.mnuSpecificFlexVolPasteFlexVol.Size = New System.Drawing.Size(191, 24)
        Me.mnuSpecificFlexVolPasteFlexVol.Text = "Paste FlexVol"
        '
        'mnuSpecificFlexVolDeleteFlexVol
        '
        Me.mnuSpecificFlexVolDeleteFlexVol.Image = CType(resources.GetObject("mnuSpecificFlexVolDeleteFlexVol.Image"), System.Drawing.Image)
        Me.mnuSpecificFlexVolDeleteFlexVol.Name = "mnuSpecificFlexVolDeleteFlexVol"
        Me.mnuSpecificFlexVolDeleteFlexVol.Size = New System.Drawing.Size(191, 24)
        Me.mnuSpecificFlexVolDeleteFlexVol.Text = "Delete FlexVol"
        '
        'mnuMetaLUNs
        '
        Me.mnuMetaLUNs.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuMetaLUNLUNProvisioning})
        Me.mnuMetaLUNs.Name = "ContextMenuStrip1"
        Me.mnuMetaLUNs.Size = New System.Drawing.Size(192, 28)
        '
        'mnuMetaLUNLUNProvisioning
        '
        Me.mnuMetaLUNLUNProvisioning.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuMetaLUNLUNProvisioningAddMetaLUN})
        Me.mnuMetaLUNLUNProvisioning.Image = CType(resources.GetObject("mnuMetaLUNLUNProvisioning.Image"), System.Drawing.Image)
        Me.mnuMetaLUNLUNProvisioning.Name = "mnuMetaLUNLUNProvisioning"
        Me.mnuMetaLUNLUNProvisioning.Size = New System.Drawing.Size(191, 24)
        Me.mnuMetaLUNLUNProvisioning.Text = "LUN Provisioning"
        '
        'mnuSpecificLUN
        '
        Me.mnuSpecificLUN.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSpecificLUNResizeLUN, Me.mnuSpecificLUNCutLUN, Me.mnuSpecificLUNCopyLUN, Me.mnuSpecificLUNPasteLUN, Me.mnuSpecificLUNDeleteLUN})
        Me.mnuSpecificLUN.Name = "ContextMenuStrip1"
        Me.mnuSpecificLUN.Size = New System.Drawing.Size(155, 124)
        '
        'mnuSpecificLUNResizeLUN
        '
        Me.mnuSpecificLUNResizeLUN.Image = CType(resources.GetObject("mnuSpecificLUNResizeLUN.Image"), System.Drawing.Image)
        Me.mnuSpecificLUNResizeLUN.Name = "mnuSpecificLUNResizeLUN"
        Me.mnuSpecificLUNResizeLUN.Size = New System.Drawing.Size(154, 24)
        Me.mnuSpecificLUNResizeLUN.Text = "Resize LUN"
        '
        'mnuSpecificLUNCutLUN
        '
        Me.mnuSpecificLUNCutLUN.Enabled = False
        Me.mnuSpecificLUNCutLUN.Image = CType(resources.GetObject("mnuSpecificLUNCutLUN.Image"), System.Drawing.Image)
        Me.mnuSpecificLUNCutLUN.Name = "mnuSpecificLUNCutLUN"
        Me.mnuSpecificLUNCutLUN.Size = New System.Drawing.Size(154, 24)
        Me.mnuSpecificLUNCutLUN.Text = "Cut LUN"
        '
        'mnuSpecificLUNCopyLUN
        '
        Me.mnuSpecificLUNCopyLUN.Enabled = False
        Me.mnuSpecificLUNCopyLUN.Image = CType(resources.GetObject("mnuSpecificLUNCopyLUN.Image"), System.Drawing.Image)
        Me.mnuSpecificLUNCopyLUN.Name = "mnuSpecificLUNCopyLUN"
        Me.mnuSpecificLUNCopyLUN.Size = New System.Drawing.Size(154, 24)
        Me.mnuSpecificLUNCopyLUN.Text = "Copy LUN"
        '
        'mnuSpecificLUNPasteLUN
        '
        Me.mnuSpecificLUNPasteLUN.Enabled = False
        Me.mnuSpecificLUNPasteLUN.Image = CType(resources.GetObject("mnuSpecificLUNPasteLUN.Image"), System.Drawing.Image)
        Me.mnuSpecificLUNPasteLUN.Name = "mnuSpecificLUNPasteLUN"
        Me.mnuSpecificLUNPasteLUN.Size = New System.Drawing.Size(154, 24)
        Me.mnuSpecificLUNPasteLUN.Text = "Paste LUN"
        '
        'mnuSpecificLUNDeleteLUN
        '
        Me.mnuSpecificLUNDeleteLUN.Image = CType(resources.GetObject("mnuSpecificLUNDeleteLUN.Image"), System.Drawing.Image)
        Me.mnuSpecificLUNDeleteLUN.Name = "mnuSpecificLUNDeleteLUN"
        Me.mnuSpecificLUNDeleteLUN.Size = New System.Drawing.Size(154, 24)
        Me.mnuSpecificLUNDeleteLUN.Text = "Delete LUN"
        '
        'mnuSpecificAggregate
        '
        Me.mnuSpecificAggregate.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSpecificAggregateFlexibleProvisioning, Me.mnuSpecificAggregateResizeAggregate, Me.mnuSpecificAggregateCutAggregate, Me.mnuSpecificAggregateCopyAggregate, Me.mnuSpecificAggregatePasteAggregate, Me.mnuSpecificAggregateDeleteAggregate})
        Me.mnuSpecificAggregate.Name = "ContextMenuStrip1"
        Me.mnuSpecificAggregate.Size = New System.Drawing.Size(215, 148)
        '
        'mnuSpecificAggregateFlexibleProvisioning
        '
        Me.mnuSpecificAggregateFlexibleProvisioning.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSpecificAggregateFlexibleProvisioningAddFlexVol})
        Me.mnuSpecificAggregateFlexibleProvisioning.Image = CType(resources.GetObject("mnuSpecificAggregateFlexibleProvisioning.Image"), System.Drawing.Image)
        Me.mnuSpecificAggregateFlexibleProvisioning.Name = "mnuSpecificAggregateFlexibleProvisioning"
        Me.mnuSpecificAggregateFlexibleProvisioning.Size = New System.Drawing.Size(214, 24)
        Me.mnuSpecificAggregateFlexibleProvisioning.Text = "Flexible Provisioning"
        '
        'mnuSpecificAggregateFlexibleProvisioningAddFlexVol
        '
        Me.mnuSpecificAggregateFlexibleProvisioningAddFlexVol.Image = CType(resources.GetObject("mnuSpecificAggregateFlexibleProvisioningAddFlexVol.Image"), System.Drawing.Image)
        Me.mnuSpecificAggregateFlexibleProvisioningAddFlexVol.Name = "mnuSpecificAggregateFlexibleProvisioningAddFlexVol"
        Me.mnuSpecificAggregateFlexibleProvisioningAddFlexVol.Size = New System.Drawing.Size(158, 24)
        Me.mnuSpecificAggregateFlexibleProvisioningAddFlexVol.Text = "Add FlexVol"
        '
        'mnuSpecificAggregateResizeAggregate
        '
        Me.mnuSpecificAggregateResizeAggregate.Image = CType(resources.GetObject("mnuSpecificAggregateResizeAggregate.Image"), System.Drawing.Image)
        Me.mnuSpecificAggregateResizeAggregate.Name = "mnuSpecificAggregateResizeAggregate"
        Me.mnuSpecificAggregateResizeAggregate.Size = New System.Drawing.Size(214, 24)
        Me.mnuSpecificAggregateResizeAggregate.Text = "Resize Aggregate"
        '
        'mnuSpecificAggregateCutAggregate
        '
        Me.mnuSpecificAggregateCutAggregate.Enabled = False
        Me.mnuSpecificAggregateCutAggregate.Image = CType(resources.GetObject("mnuSpecificAggregateCutAggregate.Image"), System.Drawing.Image)
        Me.mnuSpecificAggregateCutAggregate.Name = "mnuSpecificAggregateCutAggregate"
        Me.mnuSpecificAggregateCutAggregate.Size = New System.Drawing.Size(214, 24)
        Me.mnuSpecificAggregateCutAggregate.Text = "Cut Aggregate"
        '
        'mnuSpecificAggregateCopyAggregate
        '
        Me.mnuSpecificAggregateCopyAggregate.Enabled = False
        Me.mnuSpecificAggregateCopyAggregate.Image = CType(resources.GetObject("mnuSpecificAggregateCopyAggregate.Image"), System.Drawing.Image)
        Me.mnuSpecificAggregateCopyAggregate.Name = "mnuSpecificAggregateCopyAggregate"
        Me.mnuSpecificAggregateCopyAggregate.Size = New System.Drawing.Size(214, 24)
        Me.mnuSpecificAggregateCopyAggregate.Text = "Copy Aggregate"
        '
        'mnuSpecificAggregatePasteAggregate
        '
        Me.mnuSpecificAggregatePasteAggregate.Enabled = False
        Me.mnuSpecificAggregatePasteAggregate.Image = CType(resources.GetObject("mnuSpecificAggregatePasteAggregate.Image"), System.Drawing.Image)
        Me.mnuSpecificAggregatePasteAggregate.Name = "mnuSpecificAggregatePasteAggregate"
        Me.mnuSpecificAggregatePasteAggregate.Size = New System.Drawing.Size(214, 24)
        Me.mnuSpecificAggregatePasteAggregate.Text = "Paste Aggregate"
        '
        'mnuSpecificAggregateDeleteAggregate
        '
        Me.mnuSpecificAggregateDeleteAggregate.Image = CType(resources.GetObject("mnuSpecificAggregateDeleteAggregate.Image"), System.Drawing.Image)
        Me.mnuSpecificAggregateDeleteAggregate.Name = "mnuSpecificAggregateDeleteAggregate"
        Me.mnuSpecificAggregateDeleteAggregate.Size = New System.Drawing.Size(214, 24)
        Me.mnuSpecificAggregateDeleteAggregate.Text = "Delete Aggregate"
        '
        'mnuSpecificMetaLUN
        '
        Me.mnuSpecificMetaLUN.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSpecificMetaLUNLUNProvisioning, Me.mnuSpecificMetaLUNCutMetaLUN, Me.mnuSpecificMetaLUNCopyMetaLUN, Me.mnuSpecificMetaLUNPasteMetaLUN, Me.mnuSpecificMetaLUNDeleteMetaLUN})
        Me.mnuSpecificMetaLUN.Name = "ContextMenuStrip1"
        Me.mnuSpecificMetaLUN.Size = New System.Drawing.Size(192, 124)
        '
        'mnuSpecificMetaLUNLUNProvisioning
        '
        Me.mnuSpecificMetaLUNLUNProvisioning.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSpecificMetaLUNLUNProvisioningAddLUN})
        Me.mnuSpecificMetaLUNLUNProvisioning.Image = CType(resources.GetObject("mnuSpecificMetaLUNLUNProvisioning.Image"), System.Drawing.Image)
        Me.mnuSpecificMetaLUNLUNProvisioning.Name = "mnuSpecificMetaLUNLUNProvisioning"
        Me.mnuSpecificMetaLUNLUNProvisioning.Size = New System.Drawing.Size(191, 24)
        Me.mnuSpecificMetaLUNLUNProvisioning.Text = "LUN Provisioning"
        '
        'mnuSpecificMetaLUNLUNProvisioningAddLUN
        '
        Me.mnuSpecificMetaLUNLUNProvisioningAddLUN.Image = CType(resources.GetObject("mnuSpecificMetaLUNLUNProvisioningAddLUN.Image"), System.Drawing.Image)
        Me.mnuSpecificMetaLUNLUNProvisioningAddLUN.Name = "mnuSpecificMetaLUNLUNProvisioningAddLUN"
        Me.mnuSpecificMetaLUNLUNProvisioningAddLUN.Size = New System.Drawing.Size(138, 24)
        Me.mnuSpecificMetaLUNLUNProvisioningAddLUN.Text = "Add LUN"
        '
        'mnuSpecificMetaLUNCutMetaLUN
        '
        Me.mnuSpecificMetaLUNCutMetaLUN.Enabled = False
        Me.mnuSpecificMetaLUNCutMetaLUN.Image = CType(resources.GetObject("mnuSpecificMetaLUNCutMetaLUN.Image"), System.Drawing.Image)
        Me.mnuSpecificMetaLUNCutMetaLUN.Name = "mnuSpecificMetaLUNCutMetaLUN"
        Me.mnuSpecificMetaLUNCutMetaLUN.Size = New System.Drawing.Size(191, 24)
        Me.mnuSpecificMetaLUNCutMetaLUN.Text = "Cut MetaLUN"
        '
        'mnuSpecificMetaLUNCopyMetaLUN
        '
        Me.mnuSpecificMetaLUNCopyMetaLUN.Enabled = False
        Me.mnuSpecificMetaLUNCopyMetaLUN.Image = CType(resources.GetObject("mnuSpecificMetaLUNCopyMetaLUN.Image"), System.Drawing.Image)
        Me.mnuSpecificMetaLUNCopyMetaLUN.Name = "mnuSpecificMetaLUNCopyMetaLUN"
        Me.mnuSpecificMetaLUNCopyMetaLUN.Size = New System.Drawing.Size(191, 24)
        Me.mnuSpecificMetaLUNCopyMetaLUN.Text = "Copy MetaLUN"
        '
        'mnuSpecificMetaLUNPasteMetaLUN
        '
        Me.mnuSpecificMetaLUNPasteMetaLUN.Enabled = False
        Me.mnuSpecificMetaLUNPasteMetaLUN.Image = CType(resources.GetObject("mnuSpecificMetaLUNPasteMetaLUN.Image"), System.Drawing.Image)
        Me.mnuSpecificMetaLUNPasteMetaLUN.Name = "mnuSpecificMetaLUNPasteMetaLUN"
        Me.mnuSpecificMetaLUNPasteMetaLUN.Size = New System.Drawing.Size(191, 24)
        Me.mnuSpecificMetaLUNPasteMetaLUN.Text = "Paste MetaLUN"
        '
        'mnuSpecificMetaLUNDeleteMetaLUN
        '
        Me.mnuSpecificMetaLUNDeleteMetaLUN.Image = CType(resources.GetObject("mnuSpecificMetaLUNDeleteMetaLUN.Image"), System.Drawing.Image)
        Me.mnuSpecificMetaLUNDeleteMetaLUN.Name = "mnuSpecificMetaLUNDeleteMetaLUN"
        Me.mnuSpecificMetaLUNDeleteMetaLUN.Size = New System.Drawing.Size(191, 24)
        Me.mnuSpecificMetaLUNDeleteMetaLUN.Text = "Delete MetaLUN"
        '
        'mnuSpecificTraditionalVol
        '
        Me.mnuSpecificTraditionalVol.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSpecificTraditionalVolLUNProvisioning, Me.mnuSpecificTraditionalVolResizeTraditionalVol, Me.mnuSpecificTraditionalVolCutTraditionalVol, Me.mnuSpecificTraditionalVolCopyTraditionalVol, Me.mnuSpecificTraditionalVolPasteTraditionalVol, Me.mnuSpecificTraditionalVolDeleteTraditionalVol})
        Me.mnuSpecificTraditionalVol.Name = "ContextMenuStrip1"
        Me.mnuSpecificTraditionalVol.Size = New System.Drawing.Size(225, 148)
        '
        'mnuSpecificTraditionalVolLUNProvisioning
        '
        Me.mnuSpecificTraditionalVolLUNProvisioning.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSpecificTraditionalVolLUNProvisioningAddLUN})
        Me.mnuSpecificTraditionalVolLUNProvisioning.Image = CType(resources.GetObject("mnuSpecificTraditionalVolLUNProvisioning.Image"), System.Drawing.Image)
        Me.mnuSpecificTraditionalVolLUNProvisioning.Name = "mnuSpecificTraditionalVolLUNProvisioning"
        Me.mnuSpecificTraditionalVolLUNProvisioning.Size = New System.Drawing.Size(224, 24)
        Me.mnuSpecificTraditionalVolLUNProvisioning.Text = "LUN Provisioning"
        '
        'mnuSpecificTraditionalVolLUNProvisioningAddLUN
        '
        Me.mnuSpecificTraditionalVolLUNProvisioningAddLUN.Image = CType(resources.GetObject("mnuSpecificTraditionalVolLUNProvisioningAddLUN.Image"), System.Drawing.Image)
        Me.mnuSpecificTraditionalVolLUNProvisioningAddLUN.Name = "mnuSpecificTraditionalVolLUNProvisioningAddLUN"
        Me.mnuSpecificTraditionalVolLUNProvisioningAddLUN.Size = New System.Drawing.Size(138, 24)
        Me.mnuSpecificTraditionalVolLUNProvisioningAddLUN.Text = "Add LUN"
        '
        'mnuSpecificTraditionalVolResizeTraditionalVol
        '
        Me.mnuSpecificTraditionalVolResizeTraditionalVol.Image = CType(resources.GetObject("mnuSpecificTraditionalVolResizeTraditionalVol.Image"), System.Drawing.Image)
        Me.mnuSpecificTraditionalVolResizeTraditionalVol.Name = "mnuSpecificTraditionalVolResizeTraditionalVol"
        Me.mnuSpecificTraditionalVolResizeTraditionalVol.Size = New System.Drawing.Size(224, 24)
        Me.mnuSpecificTraditionalVolResizeTraditionalVol.Text = "Resize Traditional Vol"
        '
        'mnuSpecificTraditionalVolCutTraditionalVol
        '
        Me.mnuSpecificTraditionalVolCutTraditionalVol.Enabled = False
        Me.mnuSpecificTraditionalVolCutTraditionalVol.Image = CType(resources.GetObject("mnuSpecificTraditionalVolCutTraditionalVol.Image"), System.Drawing.Image)
        Me.mnuSpecificTraditionalVolCutTraditionalVol.Name = "mnuSpecificTraditionalVolCutTraditionalVol"
        Me.mnuSpecificTraditionalVolCutTraditionalVol.Size = New System.Drawing.Size(224, 24)
        Me.mnuSpecificTraditionalVolCutTraditionalVol.Text = "Cut Traditional Vol"
        '
        'mnuSpecificTraditionalVolCopyTraditionalVol
        '
        Me.mnuSpecificTraditionalVolCopyTraditionalVol.Enabled = False
        Me.mnuSpecificTraditionalVolCopyTraditionalVol.Image = CType(resources.GetObject("mnuSpecificTraditionalVolCopyTraditionalVol.Image"), System.Drawing.Image)
        Me.mnuSpecificTraditionalVolCopyTraditionalVol.Name = "mnuSpecificTraditionalVolCopyTraditionalVol"
        Me.mnuSpecificTraditionalVolCopyTraditionalVol.Size = New System.Drawing.Size(224, 24)
        Me.mnuSpecificTraditionalVolCopyTraditionalVol.Text = "Copy Traditional Vol"
        '
        'mnuSpecificTraditionalVolPasteTraditionalVol
        '
        Me.mnuSpecificTraditionalVolPasteTraditionalVol.Enabled = False
        Me.mnuSpecificTraditionalVolPasteTraditionalVol.Image = CType(resources.GetObject("mnuSpecificTraditionalVolPasteTraditionalVol.Image"), System.Drawing.Image)
        Me.mnuSpecificTraditionalVolPasteTraditionalVol.Name = "mnuSpecificTraditionalVolPasteTraditionalVol"
        Me.mnuSpecificTraditionalVolPasteTraditionalVol.Size = New System.Drawing.Size(224, 24)
        Me.mnuSpecificTraditionalVolPasteTraditionalVol.Text = "Paste Traditional Vol"
        '
        'mnuSpecificTraditionalVolDeleteTraditionalVol
        '
        Me.mnuSpecificTraditionalVolDeleteTraditionalVol.Image = CType(resources.GetObject("mnuSpecificTraditionalVolDeleteTraditionalVol.Image"), System.Drawing.Image)
        Me.mnuSpecificTraditionalVolDeleteTraditionalVol.Name = "mnuSpecificTraditionalVolDeleteTraditionalVol"
        Me.mnuSpecificTraditionalVolDeleteTraditionalVol.Size = New System.Drawing.Size(224, 24)
        Me.mnuSpecificTraditionalVolDeleteTraditionalVol.Text = "Delete Traditional Vol"
        '
        'mnuLuns
        '
        Me.mnuLuns.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuLunsLUNProvisioning})
        Me.mnuLuns.Name = "ContextMenuStrip1"
        Me.mnuLuns.Size = New System.Drawing.Size(192, 28)
        '
        'mnuLunsLUNProvisioning
        '
        Me.mnuLunsLUNProvisioning.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuLunsLUNProvisioningAddLUN})
        Me.mnuLunsLUNProvisioning.Image = CType(resources.GetObject("mnuLunsLUNProvisioning.Image"), System.Drawing.Image)
        Me.mnuLunsLUNProvisioning.Name = "mnuLunsLUNProvisioning"
        Me.mnuLunsLUNProvisioning.Size = New System.Drawing.Size(191, 24)
        Me.mnuLunsLUNProvisioning.Text = "LUN Provisioning"
        '
        'bbPrint
        '
        Me.bbPrint.Enabled = False
        Me.bbPrint.Image = CType(resources.GetObject("bbPrint.Image"), System.Drawing.Image)
        Me.bbPrint.Index = 0
        Me.bbPrint.MenuText = "Print"
        Me.bbPrint.Name = "bbPrint"
        Me.bbPrint.Parent = Me.ButtonBar1
        Me.bbPrint.Tag = Nothing
        Me.bbPrint.Text = "Print"
        '
        'bbExportToXML
        '
        Me.bbExportToXML.Enabled = False
        Me.bbExportToXML.Image = CType(resources.GetObject("bbExportToXML.Image"), System.Drawing.Image)
        Me.bbExportToXML.Index = 1
        Me.bbExportToXML.MenuText = "Export to XML"
        Me.bbExportToXML.Name = "bbExportToXML"
        Me.bbExportToXML.Parent = Me.ButtonBar1
        Me.bbExportToXML.Tag = Nothing
        Me.bbExportToXML.Text = "Export to XML"
        '
        'bbCopyToMyPortfolio
        '
        Me.bbCopyToMyPortfolio.Enabled = False
        Me.bbCopyToMyPortfolio.Image = CType(resources.GetObject("bbCopyToMyPortfolio.Image"), System.Drawing.Image)
        Me.bbCopyToMyPortfolio.Index = 2
        Me.bbCopyToMyPortfolio.MenuText = "Copy to My Portfolio"
        Me.bbCopyToMyPortfolio.Name = "bbCopyToMyPortfolio"
        Me.bbCopyToMyPortfolio.Parent = Me.ButtonBar1
        Me.bbCopyToMyPortfolio.Tag = Nothing
        Me.bbCopyToMyPortfolio.Text = "Copy to My Portfolio"
        '
        'mnuSpecificFlexVolLUNProvisioningAddLUN
        '
        Me.mnuSpecificFlexVolLUNProvisioningAddLUN.Image = CType(resources.GetObject("mnuSpecificFlexVolLUNProvisioningAddLUN.Image"), System.Drawing.Image)
        Me.mnuSpecificFlexVolLUNProvisioningAddLUN.Name = "mnuSpecificFlexVolLUNProvisioningAddLUN"
        Me.mnuSpecificFlexVolLUNProvisioningAddLUN.Size = New System.Drawing.Size(152, 22)
        Me.mnuSpecificFlexVolLUNProvisioningAddLUN.Text = "Add LUN"
        '
        'mnuMetaLUNLUNProvisioningAddMetaLUN
        '
        Me.mnuMetaLUNLUNProvisioningAddMetaLUN.Image = CType(resources.GetObject("mnuMetaLUNLUNProvisioningAddMetaLUN.Image"), System.Drawing.Image)
        Me.mnuMetaLUNLUNProvisioningAddMetaLUN.Name = "mnuMetaLUNLUNProvisioningAddMetaLUN"
        Me.mnuMetaLUNLUNProvisioningAddMetaLUN.Size = New System.Drawing.Size(152, 22)
        Me.mnuMetaLUNLUNProvisioningAddMetaLUN.Text = "Add MetaLUN"
        '
        'mnuLunsLUNProvisioningAddLUN
        '
        Me.mnuLunsLUNProvisioningAddLUN.Image = CType(resources.GetObject("mnuLunsLUNProvisioningAddLUN.Image"), System.Drawing.Image)
        Me.mnuLunsLUNProvisioningAddLUN.Name = "mnuLunsLUNProvisioningAddLUN"
        Me.mnuLunsLUNProvisioningAddLUN.Size = New System.Drawing.Size(152, 22)
        Me.mnuLunsLUNProvisioningAddLUN.Text = "Add LUN"
        '
        'mnuPlatformsLUNProvisioningAddLUN2
        '
        Me.mnuPlatformsLUNProvisioningAddLUN2.Name = "mnuPlatformsLUNProvisioningAddLUN2"
        Me.mnuPlatformsLUNProvisioningAddLUN2.Size = New System.Drawing.Size(32, 19)
        '
        'mnuPlatformsLUNProvisioningAddMetaLUN2
        '
        Me.mnuPlatformsLUNProvisioningAddMetaLUN2.Name = "mnuPlatformsLUNProvisioningAddMetaLUN2"
        Me.mnuPlatformsLUNProvisioningAddMetaLUN2.Size = New System.Drawing.Size(32, 19)
        '
        'bbClose
        '
        Me.bbClose.Image = CType(resources.GetObject("bbClose.Image"), System.Drawing.Image)
        Me.bbClose.Index = 3
        Me.bbClose.MenuText = "Close"
        Me.bbClose.Name = "bbClose"
        Me.bbClose.Parent = Me.ButtonBar1
        Me.bbClose.Tag = Nothing
        Me.bbClose.Text = "Close"
        '
        'bbCollapseTree
        '
        Me.bbCollapseTree.Image = CType(resources.GetObject("bbCollapseTree.Image"), System.Drawing.Image)
        Me.bbCollapseTree.Index = 1
        Me.bbCollapseTree.MenuText = "Collapse Tree"
        Me.bbCollapseTree.Name = "bbCollapseTree"
        Me.bbCollapseTree.Parent = Me.ButtonBar2
        Me.bbCollapseTree.Tag = Nothing
        Me.bbCollapseTree.Text = "Collapse"
        '
        'bbExpandAll
        '
        Me.bbExpandAll.Image = CType(resources.GetObject("bbExpandAll.Image"), System.Drawing.Image)
        Me.bbExpandAll.Index = 0
        Me.bbExpandAll.MenuText = "Expand Tree"
        Me.bbExpandAll.Name = "bbExpandAll"
        Me.bbExpandAll.Parent = Me.ButtonBar2
        Me.bbExpandAll.Tag = Nothing
        Me.bbExpandAll.Text = "Expand"
        '
        'frmAdvancedCapacityVisualizer
        '
        Me.AllowDrop = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(782, 632)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.ButtonBar1)
        Me.Controls.Add(Me.Panel2)
        Me.DefaultFloatingSize = New System.Drawing.Size(800, 675)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "frmAdvancedCapacityVisualizer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TabText = "Advanced Capacity Visualizer v0.8.0"
        Me.Text = "Advanced Capacity Visualizer v0.8.0"
        Me.Panel2.ResumeLayout(False)
        CType(Me.cgpnlLUNProvisioning, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cgpnlLUNProvisioning.ResumeLayout(False)
        CType(Me.clAddMetaLUN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clAddLUN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cgpnlFlexibleProvisioning, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cgpnlFlexibleProvisioning.ResumeLayout(False)
        CType(Me.clAddTraditionalVol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clAddFlexVol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clAddAggregate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cgpnlDisks, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cgpnlDisks.ResumeLayout(False)
        CType(Me.clAddSATA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clAddSAS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clAddFibreChannel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cgpnlPlatforms, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cgpnlPlatforms.ResumeLayout(False)
        CType(Me.clAddPlatform, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.Workbench.ResumeLayout(False)
        CType(Me.pbWorkbenchHelp1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonBar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DiskDriveProvisioningView.ResumeLayout(False)
        Me.DiskDriveProvisioningView.PerformLayout()
        Me.FlexibleProvisioningView.ResumeLayout(False)
        Me.FlexibleProvisioningView.PerformLayout()
        Me.LUNProvisioningView.ResumeLayout(False)
        Me.LUNProvisioningView.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.DiskDriveAllocations.ResumeLayout(False)
        CType(Me.chartDriveAllocations, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcMaximumDisk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcDiskDrivesPercent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcDiskDrivesUsed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcDiskDrivesMax, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CapacityAllocations.ResumeLayout(False)
        Me.CapacityAllocations.PerformLayout()
        CType(Me.gcMaximumCapacity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcNetUsable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcCapacity, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuWorkbench.ResumeLayout(False)
        Me.mnuDisks.ResumeLayout(False)
        Me.mnuPlatforms.ResumeLayout(False)
        Me.mnuFibreChannelDiskPools.ResumeLayout(False)
        Me.mnuSASDiskPools.ResumeLayout(False)
        Me.mnuSATADiskPools.ResumeLayout(False)
        Me.mnuTraditionalVols.ResumeLayout(False)
        Me.mnuAggregates.ResumeLayout(False)
        Me.mnuSpecificFlexVol.ResumeLayout(False)
        Me.mnuMetaLUNs.ResumeLayout(False)
        Me.mnuSpecificLUN.ResumeLayout(False)
        Me.mnuSpecificAggregate.ResumeLayout(False)
        Me.mnuSpecificMetaLUN.ResumeLayout(False)
        Me.mnuSpecificTraditionalVol.ResumeLayout(False)
        Me.mnuLuns.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
