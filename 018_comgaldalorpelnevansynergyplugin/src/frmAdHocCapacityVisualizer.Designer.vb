Partial Class frmAdHocCapacityVisualizer
    Inherits com.galdalor.pelnevan.synergy.pluginAPI.SynergyForm

    Friend WithEvents gbOrderConfigurationSelections As System.Windows.Forms.GroupBox
    Friend WithEvents lblDriveType As System.Windows.Forms.Label
    Friend WithEvents lblQtyShelves As System.Windows.Forms.Label
    Friend WithEvents lblPlatform As System.Windows.Forms.Label
    Friend WithEvents lblVendor As System.Windows.Forms.Label
    Friend WithEvents cbPlatform As System.Windows.Forms.ComboBox
    Friend WithEvents gbOperationalConfigurationSelections As System.Windows.Forms.GroupBox
    Friend WithEvents lblRAIDType As System.Windows.Forms.Label
    Friend WithEvents gbCalculations As System.Windows.Forms.GroupBox
    Friend WithEvents gcKnobPctSnapShotReserve As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents gbHotSpares As System.Windows.Forms.GroupBox
    Friend WithEvents gbDrivesPerRAIDGroup As System.Windows.Forms.GroupBox
    Friend WithEvents cbRAIDType As System.Windows.Forms.ComboBox
    Friend WithEvents gcLinearDrivesPerRAIDGroup As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents gcLinearHotSpares As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents cbQtyShelves As System.Windows.Forms.ComboBox
    Friend WithEvents gbCapacity As System.Windows.Forms.GroupBox
    Friend WithEvents rbBase10 As System.Windows.Forms.RadioButton
    Friend WithEvents lblOSReserve As System.Windows.Forms.Label
    Friend WithEvents lblUsable As System.Windows.Forms.Label
    Friend WithEvents lblRightSized As System.Windows.Forms.Label
    Friend WithEvents gcOSFSReserve As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents gcUsable As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents gcRightSized As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents bbPrint As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents ButtonBar1 As ICreate.Controls.Bars.ButtonBar
    Friend WithEvents bbExportToXML As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents Chart1 As Dundas.Charting.WinControl.Chart
    Friend WithEvents chartCapacity As Dundas.Charting.WinControl.Chart
    Friend WithEvents cbVendor As System.Windows.Forms.ComboBox
    Friend WithEvents clDefaultSnapshotReserve As ICreate.Controls.Bars.CommandLink
    Friend WithEvents gbDiskAllocations As System.Windows.Forms.GroupBox
    Friend WithEvents gcTotalDataDrives As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents gcTotalDrives As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents lblTotalDrives As System.Windows.Forms.Label
    Friend WithEvents lblTotalDataDrives As System.Windows.Forms.Label
    Friend WithEvents lblTotalHotSpares As System.Windows.Forms.Label
    Friend WithEvents lblTotalParityDrives As System.Windows.Forms.Label
    Friend WithEvents gcTotalParityDrives As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents gcTotalHotSpares As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents rbBase2 As System.Windows.Forms.RadioButton
    Friend WithEvents lblSnapshot As System.Windows.Forms.Label
    Friend WithEvents gcSnapshot As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents lblNet As System.Windows.Forms.Label
    Friend WithEvents gcNetUsable As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents chartCapacityAllocations As Dundas.Charting.WinControl.Chart
    Friend WithEvents chartDriveAllocations As Dundas.Charting.WinControl.Chart
    Friend WithEvents gbComputationalBase As System.Windows.Forms.GroupBox
    Friend WithEvents cbDriveType As System.Windows.Forms.ComboBox
    Friend WithEvents bbRefresh As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents bbCopyToMyPortfolio As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents lblMarketingRaw As System.Windows.Forms.Label
    Friend WithEvents gcMarketing As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents lblQtyShelvesOfBlankDisks As System.Windows.Forms.Label
    Friend WithEvents bbClone As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents tvAdHocCapacityVisualizer As System.Windows.Forms.TreeView
    Friend WithEvents tcResults As System.Windows.Forms.TabControl
    Friend WithEvents Allocations As System.Windows.Forms.TabPage
    Friend WithEvents Specifications As System.Windows.Forms.TabPage
    Friend WithEvents ButtonBar2 As ICreate.Controls.Bars.ButtonBar
    Friend WithEvents bbExpandAll As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbCollapseTree As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents cbEnableBCV As System.Windows.Forms.CheckBox
    Friend WithEvents gcTotalMirrorDrives As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents lblTotalMirrorDrives As System.Windows.Forms.Label
    Friend WithEvents gcSubTotalDrives As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents lblSubTotalDrives As System.Windows.Forms.Label
    Friend WithEvents Efficiency As System.Windows.Forms.TabPage
    Friend WithEvents bbCancel As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbResetToOriginalValues As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents lblEnableBCVLine1 As System.Windows.Forms.Label
    Friend WithEvents grpEfficiency As System.Windows.Forms.GroupBox
    Friend WithEvents chartNetUsableEfficiencyMarketing As Dundas.Charting.WinControl.Chart
    Friend WithEvents chartNetUsableEfficiencyRightSized As Dundas.Charting.WinControl.Chart
    Friend WithEvents lblPercentMarketing As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ButtonBar1 = New ICreate.Controls.Bars.ButtonBar()
        Me.bbRefresh = New ICreate.Controls.Bars.ButtonBarButton()
        Me.bbCopyToMyPortfolio = New ICreate.Controls.Bars.ButtonBarButton()
        Me.bbClone = New ICreate.Controls.Bars.ButtonBarButton()
        Me.bbResetToOriginalValues = New ICreate.Controls.Bars.ButtonBarButton()
        Me.bbPrint = New ICreate.Controls.Bars.ButtonBarButton()
        Me.bbExportToXML = New ICreate.Controls.Bars.ButtonBarButton()
        Me.bbCancel = New ICreate.Controls.Bars.ButtonBarButton()
        Me.layoutForm = New System.Windows.Forms.TableLayoutPanel()
        Me.layoutSelections = New System.Windows.Forms.TableLayoutPanel()
        Me.gbOrderConfigurationSelections = New System.Windows.Forms.GroupBox()
        Me.layoutOrderConfig = New System.Windows.Forms.TableLayoutPanel()
        Me.layoutOrderConfigLeft = New System.Windows.Forms.TableLayoutPanel()
        Me.lblVendor = New System.Windows.Forms.Label()
        Me.cbVendor = New System.Windows.Forms.ComboBox()
        Me.lblOperatingSystem = New System.Windows.Forms.Label()
        Me.cbOperatingSystem = New System.Windows.Forms.ComboBox()
        Me.lblPlatform = New System.Windows.Forms.Label()
        Me.cbPlatform = New System.Windows.Forms.ComboBox()
        Me.lblDriveType = New System.Windows.Forms.Label()
        Me.cbDriveType = New System.Windows.Forms.ComboBox()
        Me.lblQtyShelves = New System.Windows.Forms.Label()
        Me.cbQtyShelves = New System.Windows.Forms.ComboBox()
        Me.lblQtyShelvesOfBlankDisks = New System.Windows.Forms.Label()
        Me.layoutOrderConfigRight = New System.Windows.Forms.TableLayoutPanel()
        Me.gbComputationalBase = New System.Windows.Forms.GroupBox()
        Me.layoutCompBase = New System.Windows.Forms.TableLayoutPanel()
        Me.rbBase2 = New System.Windows.Forms.RadioButton()
        Me.lblSNIA = New System.Windows.Forms.Label()
        Me.rbBase10 = New System.Windows.Forms.RadioButton()
        Me.lblGaldaLor = New System.Windows.Forms.Label()
        Me.pbComputationalBaseHelp = New System.Windows.Forms.PictureBox()
        Me.gbOperationalConfigurationSelections = New System.Windows.Forms.GroupBox()
        Me.layoutOperationalConfig = New System.Windows.Forms.TableLayoutPanel()
        Me.lblRAIDType = New System.Windows.Forms.Label()
        Me.cbRAIDType = New System.Windows.Forms.ComboBox()
        Me.gbHotSpares = New System.Windows.Forms.GroupBox()
        Me.layoutHotSpares = New System.Windows.Forms.TableLayoutPanel()
        Me.layoutHotSparesTop = New System.Windows.Forms.TableLayoutPanel()
        Me.nUpDnHotSpares = New System.Windows.Forms.NumericUpDown()
        Me.clHotSpares = New ICreate.Controls.Bars.CommandLink()
        Me.gcLinearHotSpares = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.gbDrivesPerRAIDGroup = New System.Windows.Forms.GroupBox()
        Me.layoutDisksPerGroup = New System.Windows.Forms.TableLayoutPanel()
        Me.layoutDisksPerGroupTop = New System.Windows.Forms.TableLayoutPanel()
        Me.nUpDnDrivesPerRAIDGroup = New System.Windows.Forms.NumericUpDown()
        Me.clDrivesPerRAIDGroup = New ICreate.Controls.Bars.CommandLink()
        Me.gcLinearDrivesPerRAIDGroup = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.tcSnapshotMirroring = New System.Windows.Forms.TabControl()
        Me.Snapshot = New System.Windows.Forms.TabPage()
        Me.layoutSnapshot = New System.Windows.Forms.TableLayoutPanel()
        Me.layoutSnapshotLeft = New System.Windows.Forms.TableLayoutPanel()
        Me.lblPctSnapShotReserve = New System.Windows.Forms.Label()
        Me.nUpDnPctSnapShotReserve = New System.Windows.Forms.NumericUpDown()
        Me.clPctSnapshotReserve = New ICreate.Controls.Bars.CommandLink()
        Me.clDefaultSnapshotReserve = New ICreate.Controls.Bars.CommandLink()
        Me.layoutSnapshotMiddle = New System.Windows.Forms.TableLayoutPanel()
        Me.gcKnobPctSnapShotReserve = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.Mirroring = New System.Windows.Forms.TabPage()
        Me.layoutMirroring = New System.Windows.Forms.TableLayoutPanel()
        Me.cbEnableBCV = New System.Windows.Forms.CheckBox()
        Me.lblEnableBCVLine1 = New System.Windows.Forms.Label()
        Me.gbCalculations = New System.Windows.Forms.GroupBox()
        Me.layoutCalculations = New System.Windows.Forms.TableLayoutPanel()
        Me.gbDiskAllocations = New System.Windows.Forms.GroupBox()
        Me.layoutDiskAllocations = New System.Windows.Forms.TableLayoutPanel()
        Me.lblTotalHotSpares = New System.Windows.Forms.Label()
        Me.gcTotalHotSpares = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.lblTotalParityDrives = New System.Windows.Forms.Label()
        Me.gcTotalParityDrives = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.lblTotalDataDrives = New System.Windows.Forms.Label()
        Me.gcTotalDataDrives = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.pnlMirrorSeparator = New System.Windows.Forms.Panel()
        Me.lblSubTotalDrives = New System.Windows.Forms.Label()
        Me.gcSubTotalDrives = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.lblTotalMirrorDrives = New System.Windows.Forms.Label()
        Me.gcTotalMirrorDrives = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.pnlDiskTotalSeparator = New System.Windows.Forms.Panel()
        Me.lblTotalDrives = New System.Windows.Forms.Label()
        Me.gcTotalDrives = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.gbCapacity = New System.Windows.Forms.GroupBox()
        Me.layoutCapacity = New System.Windows.Forms.TableLayoutPanel()
        Me.lblMarketingRaw = New System.Windows.Forms.Label()
        Me.gcMarketing = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.lblUnitMarketingRaw = New System.Windows.Forms.Label()
        Me.lblRightSized = New System.Windows.Forms.Label()
        Me.gcRightSized = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.lblUnitRightSized = New System.Windows.Forms.Label()
        Me.lblUsable = New System.Windows.Forms.Label()
        Me.gcUsable = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.lblUnitUsable = New System.Windows.Forms.Label()
        Me.lblOSReserve = New System.Windows.Forms.Label()
        Me.gcOSFSReserve = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.lblUnitSystem = New System.Windows.Forms.Label()
        Me.lblSnapshot = New System.Windows.Forms.Label()
        Me.gcSnapshot = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.lblUnitSmartCopy = New System.Windows.Forms.Label()
        Me.pnlNetUsableSeparator = New System.Windows.Forms.Panel()
        Me.lblNet = New System.Windows.Forms.Label()
        Me.gcNetUsable = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.lblUnitNetUsable = New System.Windows.Forms.Label()
        Me.tcResults = New System.Windows.Forms.TabControl()
        Me.Allocations = New System.Windows.Forms.TabPage()
        Me.layoutAllocations = New System.Windows.Forms.TableLayoutPanel()
        Me.chartCapacity = New Dundas.Charting.WinControl.Chart()
        Me.chartDriveAllocations = New Dundas.Charting.WinControl.Chart()
        Me.chartCapacityAllocations = New Dundas.Charting.WinControl.Chart()
        Me.Efficiency = New System.Windows.Forms.TabPage()
        Me.grpEfficiency = New System.Windows.Forms.GroupBox()
        Me.layoutEfficiency = New System.Windows.Forms.TableLayoutPanel()
        Me.layoutMarketing = New System.Windows.Forms.TableLayoutPanel()
        Me.lblEffMarketingNetUsable = New System.Windows.Forms.Label()
        Me.chartNetUsableEfficiencyMarketing = New Dundas.Charting.WinControl.Chart()
        Me.layoutMarketingPercent = New System.Windows.Forms.TableLayoutPanel()
        Me.lblPercentMarketing = New System.Windows.Forms.Label()
        Me.gcNetUsableEfficiencyMarketing = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.lblEffMarketingSymbol = New System.Windows.Forms.Label()
        Me.layoutRightSized = New System.Windows.Forms.TableLayoutPanel()
        Me.lblEffRightSizedNetUsable = New System.Windows.Forms.Label()
        Me.chartNetUsableEfficiencyRightSized = New Dundas.Charting.WinControl.Chart()
        Me.layoutRightSizedPercent = New System.Windows.Forms.TableLayoutPanel()
        Me.lblPercentRightSized = New System.Windows.Forms.Label()
        Me.gcNetUsableEfficiencyRightSized = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.lblEffRightSizedSymbol = New System.Windows.Forms.Label()
        Me.Specifications = New System.Windows.Forms.TabPage()
        Me.tvAdHocCapacityVisualizer = New System.Windows.Forms.TreeView()
        Me.ButtonBar2 = New ICreate.Controls.Bars.ButtonBar()
        Me.bbExpandAll = New ICreate.Controls.Bars.ButtonBarButton()
        Me.bbCollapseTree = New ICreate.Controls.Bars.ButtonBarButton()
        Me.SuspendLayout()
        '
        'ButtonBar1: the form's commands
        '
        Me.ButtonBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ButtonBar1.Size = New System.Drawing.Size(1000, 37)
        Me.ButtonBar1.Name = "ButtonBar1"
        Dim bbIndex As Integer = 0
        For Each bb As ICreate.Controls.Bars.ButtonBarButton In New ICreate.Controls.Bars.ButtonBarButton() {Me.bbRefresh, Me.bbCopyToMyPortfolio, Me.bbClone, Me.bbResetToOriginalValues, Me.bbPrint, Me.bbExportToXML, Me.bbCancel}
            bb.Index = bbIndex
            bb.Parent = Me.ButtonBar1
            bbIndex += 1
        Next
        Me.bbRefresh.Text = "Refresh" : Me.bbRefresh.Name = "bbRefresh"
        Me.bbCopyToMyPortfolio.Text = "Copy to My Portfolio" : Me.bbCopyToMyPortfolio.Name = "bbCopyToMyPortfolio"
        Me.bbClone.Text = "Clone" : Me.bbClone.Name = "bbClone"
        Me.bbResetToOriginalValues.Text = "Reset" : Me.bbResetToOriginalValues.Name = "bbResetToOriginalValues"
        Me.bbPrint.Text = "Print" : Me.bbPrint.Name = "bbPrint"
        Me.bbExportToXML.Text = "Export to XML" : Me.bbExportToXML.Name = "bbExportToXML"
        Me.bbCancel.Text = "Close" : Me.bbCancel.Name = "bbCancel"
        For Each bb As ICreate.Controls.Bars.ButtonBarButton In New ICreate.Controls.Bars.ButtonBarButton() {Me.bbRefresh, Me.bbCopyToMyPortfolio, Me.bbClone, Me.bbResetToOriginalValues, Me.bbPrint, Me.bbExportToXML, Me.bbCancel}
            bb.MenuText = bb.Text
        Next
        '
        'layoutForm: selections and calculations on the left, result tabs on the right
        '
        Me.layoutForm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutForm.Name = "layoutForm"
        Me.layoutForm.ColumnCount = 2
        Me.layoutForm.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 480.0!))
        Me.layoutForm.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.layoutForm.RowCount = 1
        Me.layoutForm.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.layoutForm.Controls.Add(Me.layoutSelections, 0, 0)
        Me.layoutForm.Controls.Add(Me.tcResults, 1, 0)
        Me.layoutSelections.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutSelections.Margin = New System.Windows.Forms.Padding(0)
        Me.layoutSelections.Name = "layoutSelections"
        Me.layoutSelections.ColumnCount = 1
        Me.layoutSelections.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.layoutSelections.RowCount = 3
        Me.layoutSelections.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 170.0!))
        Me.layoutSelections.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 170.0!))
        Me.layoutSelections.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.layoutSelections.Controls.Add(Me.gbOrderConfigurationSelections, 0, 0)
        Me.layoutSelections.Controls.Add(Me.gbOperationalConfigurationSelections, 0, 1)
        Me.layoutSelections.Controls.Add(Me.gbCalculations, 0, 2)
        '
        'gbOrderConfigurationSelections: vendor, OS, platform, drive, shelves; computational base
        '
        Me.gbOrderConfigurationSelections.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbOrderConfigurationSelections.Name = "gbOrderConfigurationSelections"
        Me.gbOrderConfigurationSelections.Text = "Order Configuration Selections"
        Me.gbOrderConfigurationSelections.Controls.Add(Me.layoutOrderConfig)
        Me.layoutOrderConfig.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutOrderConfig.Name = "layoutOrderConfig"
        Me.layoutOrderConfig.ColumnCount = 2
        Me.layoutOrderConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.layoutOrderConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.layoutOrderConfig.RowCount = 1
        Me.layoutOrderConfig.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.layoutOrderConfig.Controls.Add(Me.layoutOrderConfigLeft, 0, 0)
        Me.layoutOrderConfig.Controls.Add(Me.layoutOrderConfigRight, 1, 0)
        Me.layoutOrderConfigLeft.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutOrderConfigLeft.Margin = New System.Windows.Forms.Padding(0)
        Me.layoutOrderConfigLeft.Name = "layoutOrderConfigLeft"
        Me.layoutOrderConfigLeft.ColumnCount = 3
        Me.layoutOrderConfigLeft.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.layoutOrderConfigLeft.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.layoutOrderConfigLeft.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.layoutOrderConfigLeft.RowCount = 5
        Me.lblVendor.Text = "Vendor:" : Me.lblVendor.Name = "lblVendor"
        Me.lblOperatingSystem.Text = "Operating System:" : Me.lblOperatingSystem.Name = "lblOperatingSystem"
        Me.lblPlatform.Text = "Platform:" : Me.lblPlatform.Name = "lblPlatform"
        Me.lblDriveType.Text = "Disk Drive Type:" : Me.lblDriveType.Name = "lblDriveType"
        Me.lblQtyShelves.Text = "Qty Shelves:" : Me.lblQtyShelves.Name = "lblQtyShelves"
        Me.cbVendor.Name = "cbVendor"
        Me.cbOperatingSystem.Name = "cbOperatingSystem"
        Me.cbPlatform.Name = "cbPlatform"
        Me.cbDriveType.Name = "cbDriveType"
        Me.cbQtyShelves.Name = "cbQtyShelves"
        Me.lblQtyShelvesOfBlankDisks.Name = "lblQtyShelvesOfBlankDisks"
        Me.lblQtyShelvesOfBlankDisks.AutoSize = True
        Me.lblQtyShelvesOfBlankDisks.Anchor = System.Windows.Forms.AnchorStyles.Left
        Dim orderRow As Integer = 0
        For Each pair As System.Windows.Forms.Control() In New System.Windows.Forms.Control()() { _
                New System.Windows.Forms.Control() {Me.lblVendor, Me.cbVendor}, _
                New System.Windows.Forms.Control() {Me.lblOperatingSystem, Me.cbOperatingSystem}, _
                New System.Windows.Forms.Control() {Me.lblPlatform, Me.cbPlatform}, _
                New System.Windows.Forms.Control() {Me.lblDriveType, Me.cbDriveType}, _
                New System.Windows.Forms.Control() {Me.lblQtyShelves, Me.cbQtyShelves}}
            Me.layoutOrderConfigLeft.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
            pair(0).Anchor = System.Windows.Forms.AnchorStyles.Left
            CType(pair(0), System.Windows.Forms.Label).AutoSize = True
            pair(1).Dock = System.Windows.Forms.DockStyle.Fill
            CType(pair(1), System.Windows.Forms.ComboBox).DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.layoutOrderConfigLeft.Controls.Add(pair(0), 0, orderRow)
            Me.layoutOrderConfigLeft.Controls.Add(pair(1), 1, orderRow)
            orderRow += 1
        Next
        Me.layoutOrderConfigLeft.SetColumnSpan(Me.cbVendor, 2)
        Me.layoutOrderConfigLeft.SetColumnSpan(Me.cbOperatingSystem, 2)
        Me.layoutOrderConfigLeft.SetColumnSpan(Me.cbPlatform, 2)
        Me.layoutOrderConfigLeft.SetColumnSpan(Me.cbDriveType, 2)
        Me.layoutOrderConfigLeft.Controls.Add(Me.lblQtyShelvesOfBlankDisks, 2, 4)
        Me.layoutOrderConfigRight.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutOrderConfigRight.Margin = New System.Windows.Forms.Padding(0)
        Me.layoutOrderConfigRight.Name = "layoutOrderConfigRight"
        Me.layoutOrderConfigRight.ColumnCount = 1
        Me.layoutOrderConfigRight.RowCount = 1
        Me.layoutOrderConfigRight.Controls.Add(Me.gbComputationalBase, 0, 0)
        Me.gbComputationalBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbComputationalBase.Name = "gbComputationalBase"
        Me.gbComputationalBase.Text = "Computational Base"
        Me.gbComputationalBase.Controls.Add(Me.layoutCompBase)
        Me.layoutCompBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutCompBase.Name = "layoutCompBase"
        Me.layoutCompBase.ColumnCount = 1
        Me.layoutCompBase.RowCount = 5
        Me.rbBase2.Text = "Base 2" : Me.rbBase2.Name = "rbBase2" : Me.rbBase2.AutoSize = True
        Me.lblSNIA.Text = "(SNIA, GiB/TiB)" : Me.lblSNIA.Name = "lblSNIA" : Me.lblSNIA.AutoSize = True
        Me.rbBase10.Text = "Base 10" : Me.rbBase10.Name = "rbBase10" : Me.rbBase10.AutoSize = True
        Me.lblGaldaLor.Text = "(GaldaLor, GB/TB)" : Me.lblGaldaLor.Name = "lblGaldaLor" : Me.lblGaldaLor.AutoSize = True
        Me.pbComputationalBaseHelp.Name = "pbComputationalBaseHelp"
        Me.pbComputationalBaseHelp.Size = New System.Drawing.Size(20, 20)
        Me.pbComputationalBaseHelp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbComputationalBaseHelp.Image = System.Drawing.SystemIcons.Question.ToBitmap()
        Me.layoutCompBase.Controls.Add(Me.rbBase2, 0, 0)
        Me.layoutCompBase.Controls.Add(Me.lblSNIA, 0, 1)
        Me.layoutCompBase.Controls.Add(Me.rbBase10, 0, 2)
        Me.layoutCompBase.Controls.Add(Me.lblGaldaLor, 0, 3)
        Me.layoutCompBase.Controls.Add(Me.pbComputationalBaseHelp, 0, 4)
        '
        'gbOperationalConfigurationSelections: RAID type, hot spares, drives per RAID group, snapshot
        'reserve or mirroring; OnLayout sizes the three columns of layoutOperationalConfig
        '
        Me.gbOperationalConfigurationSelections.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbOperationalConfigurationSelections.Name = "gbOperationalConfigurationSelections"
        Me.gbOperationalConfigurationSelections.Text = "Operational Configuration Selections"
        Me.gbOperationalConfigurationSelections.Controls.Add(Me.layoutOperationalConfig)
        Me.layoutOperationalConfig.Location = New System.Drawing.Point(6, 16)
        Me.layoutOperationalConfig.Size = New System.Drawing.Size(460, 148)
        Me.layoutOperationalConfig.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.layoutOperationalConfig.Name = "layoutOperationalConfig"
        Me.layoutOperationalConfig.ColumnCount = 3
        Me.layoutOperationalConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.layoutOperationalConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.layoutOperationalConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.layoutOperationalConfig.RowCount = 2
        Me.layoutOperationalConfig.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.layoutOperationalConfig.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.lblRAIDType.Text = "RAID Type:" : Me.lblRAIDType.Name = "lblRAIDType" : Me.lblRAIDType.AutoSize = True
        Me.lblRAIDType.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cbRAIDType.Name = "cbRAIDType"
        Me.cbRAIDType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbRAIDType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.layoutOperationalConfig.Controls.Add(Me.lblRAIDType, 0, 0)
        Me.layoutOperationalConfig.Controls.Add(Me.cbRAIDType, 1, 0)
        Me.layoutOperationalConfig.SetColumnSpan(Me.cbRAIDType, 2)
        Me.layoutOperationalConfig.Controls.Add(Me.gbHotSpares, 0, 1)
        Me.layoutOperationalConfig.Controls.Add(Me.gbDrivesPerRAIDGroup, 1, 1)
        Me.layoutOperationalConfig.Controls.Add(Me.tcSnapshotMirroring, 2, 1)
        Me.gbHotSpares.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbHotSpares.MinimumSize = New System.Drawing.Size(150, 0)
        Me.gbHotSpares.Name = "gbHotSpares"
        Me.gbHotSpares.Text = "Hot Spares"
        Me.gbHotSpares.Controls.Add(Me.layoutHotSpares)
        Me.gbDrivesPerRAIDGroup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbDrivesPerRAIDGroup.MinimumSize = New System.Drawing.Size(150, 0)
        Me.gbDrivesPerRAIDGroup.Name = "gbDrivesPerRAIDGroup"
        Me.gbDrivesPerRAIDGroup.Text = "Disks per RAID Group"
        Me.gbDrivesPerRAIDGroup.Controls.Add(Me.layoutDisksPerGroup)
        For Each spin As System.Windows.Forms.NumericUpDown In New System.Windows.Forms.NumericUpDown() {Me.nUpDnHotSpares, Me.nUpDnDrivesPerRAIDGroup, Me.nUpDnPctSnapShotReserve}
            spin.MinimumSize = New System.Drawing.Size(50, 0)
            spin.MaximumSize = New System.Drawing.Size(150, 0)
            spin.Width = 60
        Next
        Me.nUpDnHotSpares.Name = "nUpDnHotSpares"
        Me.nUpDnDrivesPerRAIDGroup.Name = "nUpDnDrivesPerRAIDGroup"
        Me.nUpDnPctSnapShotReserve.Name = "nUpDnPctSnapShotReserve"
        Me.clHotSpares.Text = "Enter..." : Me.clHotSpares.Name = "clHotSpares"
        Me.clDrivesPerRAIDGroup.Text = "Enter..." : Me.clDrivesPerRAIDGroup.Name = "clDrivesPerRAIDGroup"
        Me.clPctSnapshotReserve.Text = "Enter..." : Me.clPctSnapshotReserve.Name = "clPctSnapshotReserve"
        Me.clDefaultSnapshotReserve.Text = "Default" : Me.clDefaultSnapshotReserve.Name = "clDefaultSnapshotReserve"
        For Each cl As ICreate.Controls.Bars.CommandLink In New ICreate.Controls.Bars.CommandLink() {Me.clHotSpares, Me.clDrivesPerRAIDGroup, Me.clPctSnapshotReserve, Me.clDefaultSnapshotReserve}
            cl.Size = New System.Drawing.Size(60, 22)
        Next
        Me.layoutHotSpares.Name = "layoutHotSpares"
        Me.layoutDisksPerGroup.Name = "layoutDisksPerGroup"
        Me.layoutHotSparesTop.Name = "layoutHotSparesTop"
        Me.layoutDisksPerGroupTop.Name = "layoutDisksPerGroupTop"
        Me.gcLinearHotSpares.Name = "gcLinearHotSpares"
        Me.gcLinearDrivesPerRAIDGroup.Name = "gcLinearDrivesPerRAIDGroup"
        For Each group As System.Windows.Forms.TableLayoutPanel() In New System.Windows.Forms.TableLayoutPanel()() { _
                New System.Windows.Forms.TableLayoutPanel() {Me.layoutHotSpares, Me.layoutHotSparesTop}, _
                New System.Windows.Forms.TableLayoutPanel() {Me.layoutDisksPerGroup, Me.layoutDisksPerGroupTop}}
            group(0).Dock = System.Windows.Forms.DockStyle.Fill
            group(0).ColumnCount = 1
            group(0).RowCount = 2
            group(0).RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
            group(0).RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            group(0).Controls.Add(group(1), 0, 0)
            group(1).Dock = System.Windows.Forms.DockStyle.Fill
            group(1).Margin = New System.Windows.Forms.Padding(0)
            group(1).ColumnCount = 2
            group(1).RowCount = 1
        Next
        Me.layoutHotSparesTop.Controls.Add(Me.nUpDnHotSpares, 0, 0)
        Me.layoutHotSparesTop.Controls.Add(Me.clHotSpares, 1, 0)
        Me.layoutHotSpares.Controls.Add(Me.gcLinearHotSpares, 0, 1)
        Me.layoutDisksPerGroupTop.Controls.Add(Me.nUpDnDrivesPerRAIDGroup, 0, 0)
        Me.layoutDisksPerGroupTop.Controls.Add(Me.clDrivesPerRAIDGroup, 1, 0)
        Me.layoutDisksPerGroup.Controls.Add(Me.gcLinearDrivesPerRAIDGroup, 0, 1)
        For Each gc As Dundas.Gauges.WinControl.GaugeContainer In New Dundas.Gauges.WinControl.GaugeContainer() {Me.gcLinearHotSpares, Me.gcLinearDrivesPerRAIDGroup}
            Dim linear As New Dundas.Gauges.WinControl.LinearGauge With {.Name = "Default", .Orientation = Dundas.Gauges.WinControl.GaugeOrientation.Horizontal}
            linear.Scales.Add(New Dundas.Gauges.WinControl.LinearScale With {.Name = "Default", .Minimum = 0, .Maximum = 100})
            linear.Pointers.Add(New Dundas.Gauges.WinControl.LinearPointer With {.Name = "Default"})
            gc.LinearGauges.Add(linear)
            gc.Dock = System.Windows.Forms.DockStyle.Fill
        Next
        '
        'tcSnapshotMirroring: snapshot reserve (GaldaLor) or BCV mirroring (EMC)
        '
        Me.tcSnapshotMirroring.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcSnapshotMirroring.Name = "tcSnapshotMirroring"
        Me.tcSnapshotMirroring.Controls.Add(Me.Snapshot)
        Me.tcSnapshotMirroring.Controls.Add(Me.Mirroring)
        Me.Snapshot.Text = "Snapshot" : Me.Snapshot.Name = "Snapshot"
        Me.Snapshot.Controls.Add(Me.layoutSnapshot)
        Me.layoutSnapshot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutSnapshot.Name = "layoutSnapshot"
        Me.layoutSnapshot.ColumnCount = 2
        Me.layoutSnapshot.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.layoutSnapshot.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.layoutSnapshot.RowCount = 1
        Me.layoutSnapshot.Controls.Add(Me.layoutSnapshotLeft, 0, 0)
        Me.layoutSnapshot.Controls.Add(Me.layoutSnapshotMiddle, 1, 0)
        Me.layoutSnapshotLeft.AutoSize = True
        Me.layoutSnapshotLeft.Margin = New System.Windows.Forms.Padding(0)
        Me.layoutSnapshotLeft.Name = "layoutSnapshotLeft"
        Me.layoutSnapshotLeft.ColumnCount = 1
        Me.layoutSnapshotLeft.RowCount = 4
        Me.lblPctSnapShotReserve.Text = "Reserve %" : Me.lblPctSnapShotReserve.Name = "lblPctSnapShotReserve" : Me.lblPctSnapShotReserve.AutoSize = True
        Me.layoutSnapshotLeft.Controls.Add(Me.lblPctSnapShotReserve, 0, 0)
        Me.layoutSnapshotLeft.Controls.Add(Me.nUpDnPctSnapShotReserve, 0, 1)
        Me.layoutSnapshotLeft.Controls.Add(Me.clPctSnapshotReserve, 0, 2)
        Me.layoutSnapshotLeft.Controls.Add(Me.clDefaultSnapshotReserve, 0, 3)
        Me.layoutSnapshotMiddle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutSnapshotMiddle.Margin = New System.Windows.Forms.Padding(0)
        Me.layoutSnapshotMiddle.Name = "layoutSnapshotMiddle"
        Me.layoutSnapshotMiddle.ColumnCount = 1
        Me.layoutSnapshotMiddle.RowCount = 1
        Me.layoutSnapshotMiddle.Controls.Add(Me.gcKnobPctSnapShotReserve, 0, 0)
        Me.gcKnobPctSnapShotReserve.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcKnobPctSnapShotReserve.Name = "gcKnobPctSnapShotReserve"
        Dim knobGauge As New Dundas.Gauges.WinControl.CircularGauge With {.Name = "Default"}
        knobGauge.Scales.Add(New Dundas.Gauges.WinControl.CircularScale With {.Name = "Default", .Minimum = 0, .Maximum = 100})
        knobGauge.Knobs.Add(New Dundas.Gauges.WinControl.Knob With {.Name = "Default", .SnappingEnabled = True, .SnappingInterval = 1})
        Me.gcKnobPctSnapShotReserve.CircularGauges.Add(knobGauge)
        Me.Mirroring.Text = "Mirroring" : Me.Mirroring.Name = "Mirroring"
        Me.Mirroring.Controls.Add(Me.layoutMirroring)
        Me.layoutMirroring.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutMirroring.Name = "layoutMirroring"
        Me.layoutMirroring.ColumnCount = 1
        Me.layoutMirroring.RowCount = 2
        Me.cbEnableBCV.Text = "Enable BCV" : Me.cbEnableBCV.Name = "cbEnableBCV" : Me.cbEnableBCV.AutoSize = True
        Me.lblEnableBCVLine1.Text = "A BCV is a full copy of the marketing capacity; it halves the shelves into data and mirror."
        Me.lblEnableBCVLine1.Name = "lblEnableBCVLine1"
        Me.lblEnableBCVLine1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutMirroring.Controls.Add(Me.cbEnableBCV, 0, 0)
        Me.layoutMirroring.Controls.Add(Me.lblEnableBCVLine1, 0, 1)
        '
        'gbCalculations: disk allocations and capacities, each a label, a number gauge (Indicator1)
        'and a unit
        '
        Me.gbCalculations.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbCalculations.Name = "gbCalculations"
        Me.gbCalculations.Text = "Calculations"
        Me.gbCalculations.Controls.Add(Me.layoutCalculations)
        Me.layoutCalculations.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutCalculations.Name = "layoutCalculations"
        Me.layoutCalculations.ColumnCount = 2
        Me.layoutCalculations.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 45.0!))
        Me.layoutCalculations.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 55.0!))
        Me.layoutCalculations.RowCount = 1
        Me.layoutCalculations.Controls.Add(Me.gbDiskAllocations, 0, 0)
        Me.layoutCalculations.Controls.Add(Me.gbCapacity, 1, 0)
        Me.gbDiskAllocations.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbDiskAllocations.Name = "gbDiskAllocations"
        Me.gbDiskAllocations.Text = "Disk Allocations"
        Me.gbDiskAllocations.Controls.Add(Me.layoutDiskAllocations)
        Me.gbCapacity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbCapacity.Name = "gbCapacity"
        Me.gbCapacity.Text = "Capacity"
        Me.gbCapacity.Controls.Add(Me.layoutCapacity)
        Me.lblTotalHotSpares.Text = "Hot Spares:" : Me.lblTotalHotSpares.Name = "lblTotalHotSpares"
        Me.lblTotalParityDrives.Text = "Parity:" : Me.lblTotalParityDrives.Name = "lblTotalParityDrives"
        Me.lblTotalDataDrives.Text = "Data:" : Me.lblTotalDataDrives.Name = "lblTotalDataDrives"
        Me.lblSubTotalDrives.Text = "Sub Total:" : Me.lblSubTotalDrives.Name = "lblSubTotalDrives"
        Me.lblTotalMirrorDrives.Text = "Mirror:" : Me.lblTotalMirrorDrives.Name = "lblTotalMirrorDrives"
        Me.lblTotalDrives.Text = "Total Disks:" : Me.lblTotalDrives.Name = "lblTotalDrives"
        Me.lblMarketingRaw.Text = "Marketing:" : Me.lblMarketingRaw.Name = "lblMarketingRaw"
        Me.lblRightSized.Text = "Right Sized:" : Me.lblRightSized.Name = "lblRightSized"
        Me.lblUsable.Text = "Usable:" : Me.lblUsable.Name = "lblUsable"
        Me.lblOSReserve.Text = "System:" : Me.lblOSReserve.Name = "lblOSReserve"
        Me.lblSnapshot.Text = "(Smart) Copy:" : Me.lblSnapshot.Name = "lblSnapshot"
        Me.lblNet.Text = "Net Usable:" : Me.lblNet.Name = "lblNet"
        Me.lblUnitMarketingRaw.Text = "TB" : Me.lblUnitMarketingRaw.Name = "lblUnitMarketingRaw"
        Me.lblUnitRightSized.Text = "TB" : Me.lblUnitRightSized.Name = "lblUnitRightSized"
        Me.lblUnitUsable.Text = "TB" : Me.lblUnitUsable.Name = "lblUnitUsable"
        Me.lblUnitSystem.Text = "TB" : Me.lblUnitSystem.Name = "lblUnitSystem"
        Me.lblUnitSmartCopy.Text = "TB" : Me.lblUnitSmartCopy.Name = "lblUnitSmartCopy"
        Me.lblUnitNetUsable.Text = "TB" : Me.lblUnitNetUsable.Name = "lblUnitNetUsable"
        Me.gcTotalHotSpares.Name = "gcTotalHotSpares"
        Me.gcTotalParityDrives.Name = "gcTotalParityDrives"
        Me.gcTotalDataDrives.Name = "gcTotalDataDrives"
        Me.gcSubTotalDrives.Name = "gcSubTotalDrives"
        Me.gcTotalMirrorDrives.Name = "gcTotalMirrorDrives"
        Me.gcTotalDrives.Name = "gcTotalDrives"
        Me.gcMarketing.Name = "gcMarketing"
        Me.gcRightSized.Name = "gcRightSized"
        Me.gcUsable.Name = "gcUsable"
        Me.gcOSFSReserve.Name = "gcOSFSReserve"
        Me.gcSnapshot.Name = "gcSnapshot"
        Me.gcNetUsable.Name = "gcNetUsable"
        Me.pnlMirrorSeparator.Name = "pnlMirrorSeparator"
        Me.pnlDiskTotalSeparator.Name = "pnlDiskTotalSeparator"
        Me.pnlNetUsableSeparator.Name = "pnlNetUsableSeparator"
        For Each table As System.Windows.Forms.TableLayoutPanel In New System.Windows.Forms.TableLayoutPanel() {Me.layoutDiskAllocations, Me.layoutCapacity}
            table.Dock = System.Windows.Forms.DockStyle.Fill
            table.ColumnCount = 3
            table.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            table.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 76.0!))
            table.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Next
        Me.layoutDiskAllocations.Name = "layoutDiskAllocations"
        Me.layoutCapacity.Name = "layoutCapacity"
        Dim calcRows As System.Windows.Forms.Control()() = { _
            New System.Windows.Forms.Control() {Me.lblTotalHotSpares, Me.gcTotalHotSpares, Nothing}, _
            New System.Windows.Forms.Control() {Me.lblTotalParityDrives, Me.gcTotalParityDrives, Nothing}, _
            New System.Windows.Forms.Control() {Me.lblTotalDataDrives, Me.gcTotalDataDrives, Nothing}, _
            New System.Windows.Forms.Control() {Me.pnlMirrorSeparator}, _
            New System.Windows.Forms.Control() {Me.lblSubTotalDrives, Me.gcSubTotalDrives, Nothing}, _
            New System.Windows.Forms.Control() {Me.lblTotalMirrorDrives, Me.gcTotalMirrorDrives, Nothing}, _
            New System.Windows.Forms.Control() {Me.pnlDiskTotalSeparator}, _
            New System.Windows.Forms.Control() {Me.lblTotalDrives, Me.gcTotalDrives, Nothing}, _
            New System.Windows.Forms.Control() {Me.lblMarketingRaw, Me.gcMarketing, Me.lblUnitMarketingRaw}, _
            New System.Windows.Forms.Control() {Me.lblRightSized, Me.gcRightSized, Me.lblUnitRightSized}, _
            New System.Windows.Forms.Control() {Me.lblUsable, Me.gcUsable, Me.lblUnitUsable}, _
            New System.Windows.Forms.Control() {Me.lblOSReserve, Me.gcOSFSReserve, Me.lblUnitSystem}, _
            New System.Windows.Forms.Control() {Me.lblSnapshot, Me.gcSnapshot, Me.lblUnitSmartCopy}, _
            New System.Windows.Forms.Control() {Me.pnlNetUsableSeparator}, _
            New System.Windows.Forms.Control() {Me.lblNet, Me.gcNetUsable, Me.lblUnitNetUsable}}
        For i As Integer = 0 To calcRows.Length - 1
            Dim table As System.Windows.Forms.TableLayoutPanel = CType(IIf(i < 8, Me.layoutDiskAllocations, Me.layoutCapacity), System.Windows.Forms.TableLayoutPanel)
            Dim row As Integer = CInt(IIf(i < 8, i, i - 8))
            Dim cells As System.Windows.Forms.Control() = calcRows(i)
            If cells.Length = 1 Then
                table.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 4.0!))
                cells(0).BackColor = System.Drawing.Color.Gray
                cells(0).Dock = System.Windows.Forms.DockStyle.Fill
                cells(0).Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
                table.Controls.Add(cells(0), 0, row)
                table.SetColumnSpan(cells(0), 3)
            Else
                table.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
                CType(cells(0), System.Windows.Forms.Label).AutoSize = True
                cells(0).Anchor = System.Windows.Forms.AnchorStyles.Left
                table.Controls.Add(cells(0), 0, row)
                cells(1).Dock = System.Windows.Forms.DockStyle.Fill
                Dim indicator As New Dundas.Gauges.WinControl.NumericIndicator With {.Name = "Indicator1", .Decimals = CInt(IIf(cells(2) Is Nothing, 0, 3))}
                CType(cells(1), Dundas.Gauges.WinControl.GaugeContainer).NumericIndicators.Add(indicator)
                table.Controls.Add(cells(1), 1, row)
                If cells(2) IsNot Nothing Then
                    CType(cells(2), System.Windows.Forms.Label).AutoSize = True
                    cells(2).Anchor = System.Windows.Forms.AnchorStyles.Left
                    table.Controls.Add(cells(2), 2, row)
                End If
            End If
        Next
        Me.layoutDiskAllocations.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.layoutDiskAllocations.RowCount = 9
        Me.layoutCapacity.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.layoutCapacity.RowCount = 8
        '
        'tcResults: charts, efficiency and the results tree
        '
        Me.tcResults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcResults.Name = "tcResults"
        Me.tcResults.Controls.Add(Me.Allocations)
        Me.tcResults.Controls.Add(Me.Efficiency)
        Me.tcResults.Controls.Add(Me.Specifications)
        Me.Allocations.Text = "Allocations" : Me.Allocations.Name = "Allocations"
        Me.Allocations.Controls.Add(Me.layoutAllocations)
        Me.layoutAllocations.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutAllocations.Name = "layoutAllocations"
        Me.layoutAllocations.ColumnCount = 2
        Me.layoutAllocations.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.layoutAllocations.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.layoutAllocations.RowCount = 2
        Me.layoutAllocations.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.layoutAllocations.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.layoutAllocations.Controls.Add(Me.chartCapacity, 0, 0)
        Me.layoutAllocations.SetColumnSpan(Me.chartCapacity, 2)
        Me.layoutAllocations.Controls.Add(Me.chartDriveAllocations, 0, 1)
        Me.layoutAllocations.Controls.Add(Me.chartCapacityAllocations, 1, 1)
        Me.chartCapacity.Name = "chartCapacity"
        Me.chartCapacity.ChartAreas.Add(New Dundas.Charting.WinControl.ChartArea With {.Name = "Default"})
        Me.chartCapacity.Legends.Add(New Dundas.Charting.WinControl.Legend With {.Name = "Default"})
        Me.chartCapacity.Titles.Add(New Dundas.Charting.WinControl.Title With {.Name = "Title1", .Text = "Capacity"})
        For Each seriesName As String In New String() {"Marketing", "Right Sized", "Usable", "System", "(Smart) Copy", "Net Usable"}
            Dim column As New Dundas.Charting.WinControl.Series(seriesName) With {.ShowLabelAsValue = True}
            column.Points.Add(New Dundas.Charting.WinControl.DataPoint(1, 0))
            Me.chartCapacity.Series.Add(column)
        Next
        Me.chartDriveAllocations.Name = "chartDriveAllocations"
        Me.chartCapacityAllocations.Name = "chartCapacityAllocations"
        Me.chartNetUsableEfficiencyMarketing.Name = "chartNetUsableEfficiencyMarketing"
        Me.chartNetUsableEfficiencyRightSized.Name = "chartNetUsableEfficiencyRightSized"
        Dim pies As Object()() = { _
            New Object() {Me.chartDriveAllocations, "Disk Drive Allocations", New String() {"Hot Spares", "Parity", "Data", "Mirror"}}, _
            New Object() {Me.chartCapacityAllocations, "Capacity Allocations", New String() {"System", "(Smart) Copy", "Net Usable"}}, _
            New Object() {Me.chartNetUsableEfficiencyMarketing, "Net Usable / Marketing", New String() {"Other", "Net Usable"}}, _
            New Object() {Me.chartNetUsableEfficiencyRightSized, "Net Usable / Right Sized", New String() {"Other", "Net Usable"}}}
        For Each pie As Object() In pies
            Dim chart As Dundas.Charting.WinControl.Chart = CType(pie(0), Dundas.Charting.WinControl.Chart)
            chart.Dock = System.Windows.Forms.DockStyle.Fill
            chart.ChartAreas.Add(New Dundas.Charting.WinControl.ChartArea With {.Name = "Default"})
            chart.Legends.Add(New Dundas.Charting.WinControl.Legend With {.Name = "Default", .Docking = Dundas.Charting.WinControl.LegendDocking.Bottom})
            chart.Titles.Add(New Dundas.Charting.WinControl.Title With {.Name = "Title1", .Text = CStr(pie(1))})
            Dim doughnut As New Dundas.Charting.WinControl.Series("Default") With {.Type = Dundas.Charting.WinControl.SeriesChartType.Doughnut, .ShowLabelAsValue = True}
            For Each label As String In CType(pie(2), String())
                doughnut.Points.Add(New Dundas.Charting.WinControl.DataPoint(0, 0) With {.AxisLabel = label})
            Next
            chart.Series.Add(doughnut)
        Next
        Me.chartCapacity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Efficiency.Text = "Efficiency" : Me.Efficiency.Name = "Efficiency"
        Me.Efficiency.Controls.Add(Me.grpEfficiency)
        Me.grpEfficiency.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpEfficiency.Name = "grpEfficiency"
        Me.grpEfficiency.Text = "Net Usable Efficiency"
        Me.grpEfficiency.Controls.Add(Me.layoutEfficiency)
        Me.layoutEfficiency.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutEfficiency.Name = "layoutEfficiency"
        Me.layoutEfficiency.ColumnCount = 2
        Me.layoutEfficiency.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.layoutEfficiency.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.layoutEfficiency.RowCount = 1
        Me.layoutEfficiency.Controls.Add(Me.layoutMarketing, 0, 0)
        Me.layoutEfficiency.Controls.Add(Me.layoutRightSized, 1, 0)
        Me.layoutMarketing.Name = "layoutMarketing"
        Me.layoutRightSized.Name = "layoutRightSized"
        Me.layoutMarketingPercent.Name = "layoutMarketingPercent"
        Me.layoutRightSizedPercent.Name = "layoutRightSizedPercent"
        Me.lblEffMarketingNetUsable.Text = "Net Usable vs. Marketing" : Me.lblEffMarketingNetUsable.Name = "lblEffMarketingNetUsable"
        Me.lblEffRightSizedNetUsable.Text = "Net Usable vs. Right Sized" : Me.lblEffRightSizedNetUsable.Name = "lblEffRightSizedNetUsable"
        Me.lblPercentMarketing.Text = "Efficiency:" : Me.lblPercentMarketing.Name = "lblPercentMarketing"
        Me.lblPercentRightSized.Text = "Efficiency:" : Me.lblPercentRightSized.Name = "lblPercentRightSized"
        Me.lblEffMarketingSymbol.Text = "%" : Me.lblEffMarketingSymbol.Name = "lblEffMarketingSymbol"
        Me.lblEffRightSizedSymbol.Text = "%" : Me.lblEffRightSizedSymbol.Name = "lblEffRightSizedSymbol"
        Me.gcNetUsableEfficiencyMarketing.Name = "gcNetUsableEfficiencyMarketing"
        Me.gcNetUsableEfficiencyRightSized.Name = "gcNetUsableEfficiencyRightSized"
        For Each eff As System.Windows.Forms.Control() In New System.Windows.Forms.Control()() { _
                New System.Windows.Forms.Control() {Me.layoutMarketing, Me.lblEffMarketingNetUsable, Me.chartNetUsableEfficiencyMarketing, Me.layoutMarketingPercent, Me.lblPercentMarketing, Me.gcNetUsableEfficiencyMarketing, Me.lblEffMarketingSymbol}, _
                New System.Windows.Forms.Control() {Me.layoutRightSized, Me.lblEffRightSizedNetUsable, Me.chartNetUsableEfficiencyRightSized, Me.layoutRightSizedPercent, Me.lblPercentRightSized, Me.gcNetUsableEfficiencyRightSized, Me.lblEffRightSizedSymbol}}
            Dim column As System.Windows.Forms.TableLayoutPanel = CType(eff(0), System.Windows.Forms.TableLayoutPanel)
            Dim percent As System.Windows.Forms.TableLayoutPanel = CType(eff(3), System.Windows.Forms.TableLayoutPanel)
            column.Dock = System.Windows.Forms.DockStyle.Fill
            column.ColumnCount = 1
            column.RowCount = 3
            column.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
            column.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            column.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
            CType(eff(1), System.Windows.Forms.Label).AutoSize = True
            column.Controls.Add(eff(1), 0, 0)
            column.Controls.Add(eff(2), 0, 1)
            column.Controls.Add(percent, 0, 2)
            percent.Dock = System.Windows.Forms.DockStyle.Fill
            percent.ColumnCount = 3
            percent.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
            percent.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
            percent.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
            percent.RowCount = 1
            For c As Integer = 4 To 6
                eff(c).Anchor = System.Windows.Forms.AnchorStyles.Left
                percent.Controls.Add(eff(c), c - 4, 0)
            Next
            CType(eff(4), System.Windows.Forms.Label).AutoSize = True
            CType(eff(6), System.Windows.Forms.Label).AutoSize = True
            eff(5).Dock = System.Windows.Forms.DockStyle.Fill
            CType(eff(5), Dundas.Gauges.WinControl.GaugeContainer).NumericIndicators.Add(New Dundas.Gauges.WinControl.NumericIndicator With {.Name = "Indicator1", .Decimals = 2})
        Next
        Me.Specifications.Text = "Specifications" : Me.Specifications.Name = "Specifications"
        Me.Specifications.Controls.Add(Me.tvAdHocCapacityVisualizer)
        Me.Specifications.Controls.Add(Me.ButtonBar2)
        Me.tvAdHocCapacityVisualizer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvAdHocCapacityVisualizer.Name = "tvAdHocCapacityVisualizer"
        Me.ButtonBar2.Dock = System.Windows.Forms.DockStyle.Top
        Me.ButtonBar2.Size = New System.Drawing.Size(400, 37)
        Me.ButtonBar2.Name = "ButtonBar2"
        Me.bbExpandAll.Text = "Expand All" : Me.bbExpandAll.MenuText = "Expand All" : Me.bbExpandAll.Name = "bbExpandAll"
        Me.bbExpandAll.Index = 0 : Me.bbExpandAll.Parent = Me.ButtonBar2
        Me.bbCollapseTree.Text = "Collapse All" : Me.bbCollapseTree.MenuText = "Collapse All" : Me.bbCollapseTree.Name = "bbCollapseTree"
        Me.bbCollapseTree.Index = 1 : Me.bbCollapseTree.Parent = Me.ButtonBar2
        '
        'frmAdHocCapacityVisualizer
        '
        Me.ClientSize = New System.Drawing.Size(1000, 640)
        Me.Controls.Add(Me.layoutForm)
        Me.Controls.Add(Me.ButtonBar1)
        Me.Name = "frmAdHocCapacityVisualizer"
        Me.Text = "Ad Hoc Capacity Visualizer"
        Me.ResumeLayout(False)
    End Sub
End Class
