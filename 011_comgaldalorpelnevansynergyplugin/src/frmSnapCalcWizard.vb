Imports com.galdalor.pelnevan.synergy.pluginAPI

Partial Public Class frmSnapCalcWizard
    Inherits SynergyForm

#Region "Form initialization"
    <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSnapCalcWizard))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.lblCapacityWizardStep = New System.Windows.Forms.Label
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.lblNetCalculation2 = New System.Windows.Forms.Label
        Me.lblNetTransferTimeWithPacketlossSeconds2 = New System.Windows.Forms.Label
        Me.lblNetTransferTimeWithPacketlossSeconds = New System.Windows.Forms.Label
        Me.lblNetTransferTimeIgnoringPacketlossSeconds2 = New System.Windows.Forms.Label
        Me.lblOperatingSystem = New System.Windows.Forms.Label
        Me.lblSnapMirrorOrSnapVault = New System.Windows.Forms.Label
        Me.lblReplicationTechnologySelected = New System.Windows.Forms.Label
        Me.pbTechnologySelectedCheckMark = New System.Windows.Forms.PictureBox
        Me.lblAvailableBandwidthPercent = New System.Windows.Forms.Label
        Me.lblPacketLoss = New System.Windows.Forms.Label
        Me.lblNetTransferTimeIgnoringPacketlossSeconds = New System.Windows.Forms.Label
        Me.lblNetCalculation = New System.Windows.Forms.Label
        Me.lblTransferSize = New System.Windows.Forms.Label
        Me.lblNetworkLatency = New System.Windows.Forms.Label
        Me.lblDataSetSize = New System.Windows.Forms.Label
        Me.lblTransferSizeSelected = New System.Windows.Forms.Label
        Me.lblWindowSizeBytes = New System.Windows.Forms.Label
        Me.lblNetworkQualitySelected = New System.Windows.Forms.Label
        Me.lblNetworkType = New System.Windows.Forms.Label
        Me.lblNetworkTypeSelected = New System.Windows.Forms.Label
        Me.pbNetCalculationCheckMark = New System.Windows.Forms.PictureBox
        Me.pbNetworkTypeSelectedCheckMark = New System.Windows.Forms.PictureBox
        Me.pbTransferSizeSelectedCheckMark = New System.Windows.Forms.PictureBox
        Me.pbNetworkQualitySelectedCheckMark = New System.Windows.Forms.PictureBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.gbStep1 = New System.Windows.Forms.GroupBox
        Me.rbModeBasic = New System.Windows.Forms.RadioButton
        Me.rbModeAdvanced = New System.Windows.Forms.RadioButton
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.Label57 = New System.Windows.Forms.Label
        Me.pbStep1Help1 = New System.Windows.Forms.PictureBox
        Me.Label58 = New System.Windows.Forms.Label
        Me.clStep1NextStep = New ICreate.Controls.Bars.CommandLink
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.pbMagicWand = New System.Windows.Forms.PictureBox
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.clPreviousStep = New ICreate.Controls.Bars.CommandLink
        Me.clNextStep = New ICreate.Controls.Bars.CommandLink
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.nudDatasetSize = New System.Windows.Forms.NumericUpDown
        Me.nudReplicationFreqMin = New System.Windows.Forms.NumericUpDown
        Me.nudChangeRatePerDayHrPerDay = New System.Windows.Forms.NumericUpDown
        Me.nudDailyRateOfChangePercent = New System.Windows.Forms.NumericUpDown
        Me.lblTransferSizeUnitOfMeasure = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.nudNetTransferSize = New System.Windows.Forms.NumericUpDown
        Me.Label39 = New System.Windows.Forms.Label
        Me.gcTimeIgnoringPacketlossDays = New Dundas.Gauges.WinControl.GaugeContainer
        Me.Label30 = New System.Windows.Forms.Label
        Me.gcTimeIgnoringPacketlossSeconds = New Dundas.Gauges.WinControl.GaugeContainer
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.gcTimeIgnoringPacketlossMinutes = New Dundas.Gauges.WinControl.GaugeContainer
        Me.Label35 = New System.Windows.Forms.Label
        Me.gcTimeIgnoringPacketlossHours = New Dundas.Gauges.WinControl.GaugeContainer
        Me.Label28 = New System.Windows.Forms.Label
        Me.gcThroughputIgnoringPacketlossKBps = New Dundas.Gauges.WinControl.GaugeContainer
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.gcLinearCapacity = New Dundas.Gauges.WinControl.GaugeContainer
        Me.gcCapacity = New Dundas.Gauges.WinControl.GaugeContainer
        Me.gbStep3 = New System.Windows.Forms.GroupBox
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.tbBandwidthTypeDescription = New Syncfusion.Windows.Forms.Tools.TextBoxExt
        Me.Label22 = New System.Windows.Forms.Label
        Me.nudConvertedMBps = New System.Windows.Forms.NumericUpDown
        Me.Label15 = New System.Windows.Forms.Label
        Me.nudConvertedKBps = New System.Windows.Forms.NumericUpDown
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.cbDefinedBandwidthLookUp = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.cbDefinedBandwidth = New System.Windows.Forms.ComboBox
        Me.rbDefinedBandwidthType = New System.Windows.Forms.RadioButton
        Me.rbCustomBandwidthType = New System.Windows.Forms.RadioButton
        Me.nudStartingBandwidthMbps = New System.Windows.Forms.NumericUpDown
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.LineShape13 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape12 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape11 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape10 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape9 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape7 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape6 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.gbStep7 = New System.Windows.Forms.GroupBox
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.clCopyToMyPortfolio = New ICreate.Controls.Bars.CommandLink
        Me.clNothingDiscardResults = New ICreate.Controls.Bars.CommandLink
        Me.Label71 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lblStep7 = New System.Windows.Forms.Label
        Me.gbStep6 = New System.Windows.Forms.GroupBox
        Me.TabControlAdv1 = New Syncfusion.Windows.Forms.Tools.TabControlAdv
        Me.Results = New Syncfusion.Windows.Forms.Tools.TabPageAdv
        Me.gcThroughputWithPacketlossMBps = New Dundas.Gauges.WinControl.GaugeContainer
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.gcTimeWithPacketlossMinutes = New Dundas.Gauges.WinControl.GaugeContainer
        Me.gcTimeWithPacketlossSeconds = New Dundas.Gauges.WinControl.GaugeContainer
        Me.Label52 = New System.Windows.Forms.Label
        Me.gcTimeWithPacketlossHours = New Dundas.Gauges.WinControl.GaugeContainer
        Me.gcTimeWithPacketlossDays = New Dundas.Gauges.WinControl.GaugeContainer
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.gcThroughputWithPacketlossKBps = New Dundas.Gauges.WinControl.GaugeContainer
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.gcThroughputIgnoringPacketlossMBps = New Dundas.Gauges.WinControl.GaugeContainer
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.ShapeContainer4 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.LineShape32 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.ChartsGraphs = New Syncfusion.Windows.Forms.Tools.TabPageAdv
        Me.Label87 = New System.Windows.Forms.Label
        Me.gbStep4 = New System.Windows.Forms.GroupBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.nudLatencyPacketLossMBps = New System.Windows.Forms.NumericUpDown
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.nudPacketLossPercent = New System.Windows.Forms.NumericUpDown
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.rbWindowSize2MB = New System.Windows.Forms.RadioButton
        Me.rbWindowSize14MB = New System.Windows.Forms.RadioButton
        Me.rbWindowSize7MB = New System.Windows.Forms.RadioButton
        Me.rbWindowSizeCustom = New System.Windows.Forms.RadioButton
        Me.nudLatencyMBps = New System.Windows.Forms.NumericUpDown
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.nudNetworkLatencymsec = New System.Windows.Forms.NumericUpDown
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.nudWindowSizeBytes = New System.Windows.Forms.NumericUpDown
        Me.Label23 = New System.Windows.Forms.Label
        Me.nudAvailableBandwidthPercent = New System.Windows.Forms.NumericUpDown
        Me.nudEffectiveMBps = New System.Windows.Forms.NumericUpDown
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.nudEffectiveKBps = New System.Windows.Forms.NumericUpDown
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.ShapeContainer3 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.LineShape31 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape30 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape5 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape4 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape21 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape29 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape28 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape27 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape26 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape25 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape20 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape19 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape18 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape17 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape16 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape15 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape14 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape8 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.gbStep5 = New System.Windows.Forms.GroupBox
        Me.PictureBox9 = New System.Windows.Forms.PictureBox
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.cbDataSetSizeUnitOfMeasure = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.LineShape24 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape23 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape22 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.pbStep2Help1 = New System.Windows.Forms.PictureBox
        Me.clCapacityDown = New ICreate.Controls.Bars.CommandLink
        Me.clCapacityUp = New ICreate.Controls.Bars.CommandLink
        Me.gbStep2 = New System.Windows.Forms.GroupBox
        Me.PictureBox10 = New System.Windows.Forms.PictureBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.rbReplicationTechnologyQtreeSnapMirror = New System.Windows.Forms.RadioButton
        Me.Label81 = New System.Windows.Forms.Label
        Me.Label85 = New System.Windows.Forms.Label
        Me.cbReplicationTechnologyOperatingSystem = New System.Windows.Forms.ComboBox
        Me.rbReplicationTechnologyVolumeSnapMirror = New System.Windows.Forms.RadioButton
        Me.rbReplicationTechnologySnapVault = New System.Windows.Forms.RadioButton
        Me.Label89 = New System.Windows.Forms.Label
        Me.Label90 = New System.Windows.Forms.Label
        Me.GroupBox7.SuspendLayout()
        CType(Me.pbTechnologySelectedCheckMark, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbNetCalculationCheckMark, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbNetworkTypeSelectedCheckMark, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbTransferSizeSelectedCheckMark, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbNetworkQualitySelectedCheckMark, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbStep1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        CType(Me.pbStep1Help1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clStep1NextStep, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbMagicWand, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox9.SuspendLayout()
        CType(Me.clPreviousStep, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clNextStep, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudDatasetSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudReplicationFreqMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudChangeRatePerDayHrPerDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudDailyRateOfChangePercent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudNetTransferSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcTimeIgnoringPacketlossDays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcTimeIgnoringPacketlossSeconds, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcTimeIgnoringPacketlossMinutes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcTimeIgnoringPacketlossHours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcThroughputIgnoringPacketlossKBps, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcLinearCapacity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcCapacity, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbStep3.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudConvertedMBps, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudConvertedKBps, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudStartingBandwidthMbps, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbStep7.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        CType(Me.clCopyToMyPortfolio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clNothingDiscardResults, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbStep6.SuspendLayout()
        CType(Me.TabControlAdv1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlAdv1.SuspendLayout()
        Me.Results.SuspendLayout()
        CType(Me.gcThroughputWithPacketlossMBps, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcTimeWithPacketlossMinutes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcTimeWithPacketlossSeconds, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcTimeWithPacketlossHours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcTimeWithPacketlossDays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcThroughputWithPacketlossKBps, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcThroughputIgnoringPacketlossMBps, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbStep4.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudLatencyPacketLossMBps, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPacketLossPercent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudLatencyMBps, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudNetworkLatencymsec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudWindowSizeBytes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAvailableBandwidthPercent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudEffectiveMBps, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudEffectiveKBps, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbStep5.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbStep2Help1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clCapacityDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clCapacityUp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbStep2.SuspendLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 32767
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.ReshowDelay = 100
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Red
        Me.Label45.Location = New System.Drawing.Point(422, 11)
        Me.Label45.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(185, 20)
        Me.Label45.TabIndex = 54
        Me.Label45.Text = "Expand to: 2300,1100"
        Me.Label45.Visible = False
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.Red
        Me.Label55.Location = New System.Drawing.Point(16, 11)
        Me.Label55.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(212, 20)
        Me.Label55.TabIndex = 53
        Me.Label55.Text = "Form Size: 800,675 (672)"
        Me.Label55.Visible = False
        '
        'lblCapacityWizardStep
        '
        Me.lblCapacityWizardStep.AutoSize = True
        Me.lblCapacityWizardStep.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCapacityWizardStep.ForeColor = System.Drawing.Color.White
        Me.lblCapacityWizardStep.Location = New System.Drawing.Point(256, 4)
        Me.lblCapacityWizardStep.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblCapacityWizardStep.Name = "lblCapacityWizardStep"
        Me.lblCapacityWizardStep.Size = New System.Drawing.Size(119, 25)
        Me.lblCapacityWizardStep.TabIndex = 52
        Me.lblCapacityWizardStep.Text = "Step 1 of 7"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.lblNetCalculation2)
        Me.GroupBox7.Controls.Add(Me.lblNetTransferTimeWithPacketlossSeconds2)
        Me.GroupBox7.Controls.Add(Me.lblNetTransferTimeWithPacketlossSeconds)
        Me.GroupBox7.Controls.Add(Me.lblNetTransferTimeIgnoringPacketlossSeconds2)
        Me.GroupBox7.Controls.Add(Me.lblOperatingSystem)
        Me.GroupBox7.Controls.Add(Me.lblSnapMirrorOrSnapVault)
        Me.GroupBox7.Controls.Add(Me.lblReplicationTechnologySelected)
        Me.GroupBox7.Controls.Add(Me.pbTechnologySelectedCheckMark)
        Me.GroupBox7.Controls.Add(Me.lblAvailableBandwidthPercent)
        Me.GroupBox7.Controls.Add(Me.lblPacketLoss)
        Me.GroupBox7.Controls.Add(Me.lblNetTransferTimeIgnoringPacketlossSeconds)
        Me.GroupBox7.Controls.Add(Me.lblNetCalculation)
        Me.GroupBox7.Controls.Add(Me.lblTransferSize)
        Me.GroupBox7.Controls.Add(Me.lblNetworkLatency)
        Me.GroupBox7.Controls.Add(Me.lblDataSetSize)
        Me.GroupBox7.Controls.Add(Me.lblTransferSizeSelected)
        Me.GroupBox7.Controls.Add(Me.lblWindowSizeBytes)
        Me.GroupBox7.Controls.Add(Me.lblNetworkQualitySelected)
        Me.GroupBox7.Controls.Add(Me.lblNetworkType)
        Me.GroupBox7.Controls.Add(Me.lblNetworkTypeSelected)
        Me.GroupBox7.Controls.Add(Me.pbNetCalculationCheckMark)
        Me.GroupBox7.Controls.Add(Me.pbNetworkTypeSelectedCheckMark)
        Me.GroupBox7.Controls.Add(Me.pbTransferSizeSelectedCheckMark)
        Me.GroupBox7.Controls.Add(Me.pbNetworkQualitySelectedCheckMark)
        Me.GroupBox7.Controls.Add(Me.Label56)
        Me.GroupBox7.Location = New System.Drawing.Point(500, 34)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox7.Size = New System.Drawing.Size(280, 597)
        Me.GroupBox7.TabIndex = 56
        Me.GroupBox7.TabStop = False
        '
        'lblNetCalculation2
        '
        Me.lblNetCalculation2.AutoSize = True
        Me.lblNetCalculation2.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblNetCalculation2.ForeColor = System.Drawing.Color.White
        Me.lblNetCalculation2.Location = New System.Drawing.Point(58, 427)
        Me.lblNetCalculation2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblNetCalculation2.Name = "lblNetCalculation2"
        Me.lblNetCalculation2.Size = New System.Drawing.Size(126, 16)
        Me.lblNetCalculation2.TabIndex = 72
        Me.lblNetCalculation2.Text = "Transfer Throughput:"
        Me.lblNetCalculation2.Visible = False
        '
        'lblNetTransferTimeWithPacketlossSeconds2
        '
        Me.lblNetTransferTimeWithPacketlossSeconds2.AutoSize = True
        Me.lblNetTransferTimeWithPacketlossSeconds2.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblNetTransferTimeWithPacketlossSeconds2.ForeColor = System.Drawing.Color.White
        Me.lblNetTransferTimeWithPacketlossSeconds2.Location = New System.Drawing.Point(84, 519)
        Me.lblNetTransferTimeWithPacketlossSeconds2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblNetTransferTimeWithPacketlossSeconds2.Name = "lblNetTransferTimeWithPacketlossSeconds2"
        Me.lblNetTransferTimeWithPacketlossSeconds2.Size = New System.Drawing.Size(105, 16)
        Me.lblNetTransferTimeWithPacketlossSeconds2.TabIndex = 71
        Me.lblNetTransferTimeWithPacketlossSeconds2.Text = "transfer time sec"
        Me.lblNetTransferTimeWithPacketlossSeconds2.Visible = False
        '
        'lblNetTransferTimeWithPacketlossSeconds
        '
        Me.lblNetTransferTimeWithPacketlossSeconds.AutoSize = True
        Me.lblNetTransferTimeWithPacketlossSeconds.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblNetTransferTimeWithPacketlossSeconds.ForeColor = System.Drawing.Color.White
        Me.lblNetTransferTimeWithPacketlossSeconds.Location = New System.Drawing.Point(68, 496)
        Me.lblNetTransferTimeWithPacketlossSeconds.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblNetTransferTimeWithPacketlossSeconds.Name = "lblNetTransferTimeWithPacketlossSeconds"
        Me.lblNetTransferTimeWithPacketlossSeconds.Size = New System.Drawing.Size(187, 16)
        Me.lblNetTransferTimeWithPacketlossSeconds.TabIndex = 70
        Me.lblNetTransferTimeWithPacketlossSeconds.Text = "With Latency and Packet Loss"
        Me.lblNetTransferTimeWithPacketlossSeconds.Visible = False
        '
        'lblNetTransferTimeIgnoringPacketlossSeconds2
        '
        Me.lblNetTransferTimeIgnoringPacketlossSeconds2.AutoSize = True
        Me.lblNetTransferTimeIgnoringPacketlossSeconds2.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblNetTransferTimeIgnoringPacketlossSeconds2.ForeColor = System.Drawing.Color.White
        Me.lblNetTransferTimeIgnoringPacketlossSeconds2.Location = New System.Drawing.Point(84, 473)
        Me.lblNetTransferTimeIgnoringPacketlossSeconds2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblNetTransferTimeIgnoringPacketlossSeconds2.Name = "lblNetTransferTimeIgnoringPacketlossSeconds2"
        Me.lblNetTransferTimeIgnoringPacketlossSeconds2.Size = New System.Drawing.Size(105, 16)
        Me.lblNetTransferTimeIgnoringPacketlossSeconds2.TabIndex = 69
        Me.lblNetTransferTimeIgnoringPacketlossSeconds2.Text = "transfer time sec"
        Me.lblNetTransferTimeIgnoringPacketlossSeconds2.Visible = False
        '
        'lblOperatingSystem
        '
        Me.lblOperatingSystem.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblOperatingSystem.ForeColor = System.Drawing.Color.White
        Me.lblOperatingSystem.Location = New System.Drawing.Point(55, 103)
        Me.lblOperatingSystem.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblOperatingSystem.Name = "lblOperatingSystem"
        Me.lblOperatingSystem.Size = New System.Drawing.Size(194, 25)
        Me.lblOperatingSystem.TabIndex = 67
        Me.lblOperatingSystem.Text = "operating system"
        Me.lblOperatingSystem.Visible = False
        '
        'lblSnapMirrorOrSnapVault
        '
        Me.lblSnapMirrorOrSnapVault.AutoSize = True
        Me.lblSnapMirrorOrSnapVault.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblSnapMirrorOrSnapVault.ForeColor = System.Drawing.Color.White
        Me.lblSnapMirrorOrSnapVault.Location = New System.Drawing.Point(55, 78)
        Me.lblSnapMirrorOrSnapVault.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblSnapMirrorOrSnapVault.Name = "lblSnapMirrorOrSnapVault"
        Me.lblSnapMirrorOrSnapVault.Size = New System.Drawing.Size(142, 16)
        Me.lblSnapMirrorOrSnapVault.TabIndex = 66
        Me.lblSnapMirrorOrSnapVault.Text = "snapmirror or snapvault"
        Me.lblSnapMirrorOrSnapVault.Visible = False
        '
        'lblReplicationTechnologySelected
        '
        Me.lblReplicationTechnologySelected.AutoSize = True
        Me.lblReplicationTechnologySelected.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblReplicationTechnologySelected.ForeColor = System.Drawing.Color.White
        Me.lblReplicationTechnologySelected.Location = New System.Drawing.Point(45, 53)
        Me.lblReplicationTechnologySelected.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblReplicationTechnologySelected.Name = "lblReplicationTechnologySelected"
        Me.lblReplicationTechnologySelected.Size = New System.Drawing.Size(200, 16)
        Me.lblReplicationTechnologySelected.TabIndex = 65
        Me.lblReplicationTechnologySelected.Text = "Replication Technology Selected:"
        Me.lblReplicationTechnologySelected.Visible = False
        '
        'pbTechnologySelectedCheckMark
        '
        Me.pbTechnologySelectedCheckMark.Image = CType(resources.GetObject("pbTechnologySelectedCheckMark.Image"), System.Drawing.Image)
        Me.pbTechnologySelectedCheckMark.Location = New System.Drawing.Point(10, 45)
        Me.pbTechnologySelectedCheckMark.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.pbTechnologySelectedCheckMark.Name = "pbTechnologySelectedCheckMark"
        Me.pbTechnologySelectedCheckMark.Size = New System.Drawing.Size(36, 34)
        Me.pbTechnologySelectedCheckMark.TabIndex = 68
        Me.pbTechnologySelectedCheckMark.TabStop = False
        Me.pbTechnologySelectedCheckMark.Visible = False
        '
        'lblAvailableBandwidthPercent
        '
        Me.lblAvailableBandwidthPercent.AutoSize = True
        Me.lblAvailableBandwidthPercent.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblAvailableBandwidthPercent.ForeColor = System.Drawing.Color.White
        Me.lblAvailableBandwidthPercent.Location = New System.Drawing.Point(58, 216)
        Me.lblAvailableBandwidthPercent.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblAvailableBandwidthPercent.Name = "lblAvailableBandwidthPercent"
        Me.lblAvailableBandwidthPercent.Size = New System.Drawing.Size(119, 16)
        Me.lblAvailableBandwidthPercent.TabIndex = 64
        Me.lblAvailableBandwidthPercent.Text = "available bandwidth"
        Me.lblAvailableBandwidthPercent.Visible = False
        '
        'lblPacketLoss
        '
        Me.lblPacketLoss.AutoSize = True
        Me.lblPacketLoss.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblPacketLoss.ForeColor = System.Drawing.Color.White
        Me.lblPacketLoss.Location = New System.Drawing.Point(57, 268)
        Me.lblPacketLoss.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblPacketLoss.Name = "lblPacketLoss"
        Me.lblPacketLoss.Size = New System.Drawing.Size(75, 16)
        Me.lblPacketLoss.TabIndex = 63
        Me.lblPacketLoss.Text = "packet loss"
        Me.lblPacketLoss.Visible = False
        '
        'lblNetTransferTimeIgnoringPacketlossSeconds
        '
        Me.lblNetTransferTimeIgnoringPacketlossSeconds.AutoSize = True
        Me.lblNetTransferTimeIgnoringPacketlossSeconds.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblNetTransferTimeIgnoringPacketlossSeconds.ForeColor = System.Drawing.Color.White
        Me.lblNetTransferTimeIgnoringPacketlossSeconds.Location = New System.Drawing.Point(68, 450)
        Me.lblNetTransferTimeIgnoringPacketlossSeconds.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblNetTransferTimeIgnoringPacketlossSeconds.Name = "lblNetTransferTimeIgnoringPacketlossSeconds"
        Me.lblNetTransferTimeIgnoringPacketlossSeconds.Size = New System.Drawing.Size(130, 16)
        Me.lblNetTransferTimeIgnoringPacketlossSeconds.TabIndex = 60
        Me.lblNetTransferTimeIgnoringPacketlossSeconds.Text = "Ignoring Packet Loss"
        Me.lblNetTransferTimeIgnoringPacketlossSeconds.Visible = False
        '
        'lblNetCalculation
        '
        Me.lblNetCalculation.AutoSize = True
        Me.lblNetCalculation.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblNetCalculation.ForeColor = System.Drawing.Color.White
        Me.lblNetCalculation.Location = New System.Drawing.Point(50, 404)
        Me.lblNetCalculation.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblNetCalculation.Name = "lblNetCalculation"
        Me.lblNetCalculation.Size = New System.Drawing.Size(100, 16)
        Me.lblNetCalculation.TabIndex = 59
        Me.lblNetCalculation.Text = "Net Calculation:"
        Me.lblNetCalculation.Visible = False
        '
        'lblTransferSize
        '
        Me.lblTransferSize.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblTransferSize.ForeColor = System.Drawing.Color.White
        Me.lblTransferSize.Location = New System.Drawing.Point(60, 373)
        Me.lblTransferSize.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblTransferSize.Name = "lblTransferSize"
        Me.lblTransferSize.Size = New System.Drawing.Size(194, 25)
        Me.lblTransferSize.TabIndex = 55
        Me.lblTransferSize.Text = "transfer size"
        Me.lblTransferSize.Visible = False
        '
        'lblNetworkLatency
        '
        Me.lblNetworkLatency.AutoSize = True
        Me.lblNetworkLatency.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblNetworkLatency.ForeColor = System.Drawing.Color.White
        Me.lblNetworkLatency.Location = New System.Drawing.Point(57, 242)
        Me.lblNetworkLatency.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblNetworkLatency.Name = "lblNetworkLatency"
        Me.lblNetworkLatency.Size = New System.Drawing.Size(99, 16)
        Me.lblNetworkLatency.TabIndex = 52
        Me.lblNetworkLatency.Text = "network latency"
        Me.lblNetworkLatency.Visible = False
        '
        'lblDataSetSize
        '
        Me.lblDataSetSize.AutoSize = True
        Me.lblDataSetSize.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblDataSetSize.ForeColor = System.Drawing.Color.White
        Me.lblDataSetSize.Location = New System.Drawing.Point(60, 348)
        Me.lblDataSetSize.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblDataSetSize.Name = "lblDataSetSize"
        Me.lblDataSetSize.Size = New System.Drawing.Size(83, 16)
        Me.lblDataSetSize.TabIndex = 51
        Me.lblDataSetSize.Text = "data set size"
        Me.lblDataSetSize.Visible = False
        '
        'lblTransferSizeSelected
        '
        Me.lblTransferSizeSelected.AutoSize = True
        Me.lblTransferSizeSelected.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblTransferSizeSelected.ForeColor = System.Drawing.Color.White
        Me.lblTransferSizeSelected.Location = New System.Drawing.Point(50, 323)
        Me.lblTransferSizeSelected.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblTransferSizeSelected.Name = "lblTransferSizeSelected"
        Me.lblTransferSizeSelected.Size = New System.Drawing.Size(143, 16)
        Me.lblTransferSizeSelected.TabIndex = 50
        Me.lblTransferSizeSelected.Text = "Transfer Size Selected:"
        Me.lblTransferSizeSelected.Visible = False
        '
        'lblWindowSizeBytes
        '
        Me.lblWindowSizeBytes.AutoSize = True
        Me.lblWindowSizeBytes.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblWindowSizeBytes.ForeColor = System.Drawing.Color.White
        Me.lblWindowSizeBytes.Location = New System.Drawing.Point(55, 294)
        Me.lblWindowSizeBytes.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblWindowSizeBytes.Name = "lblWindowSizeBytes"
        Me.lblWindowSizeBytes.Size = New System.Drawing.Size(78, 16)
        Me.lblWindowSizeBytes.TabIndex = 4
        Me.lblWindowSizeBytes.Text = "window size"
        Me.lblWindowSizeBytes.Visible = False
        '
        'lblNetworkQualitySelected
        '
        Me.lblNetworkQualitySelected.AutoSize = True
        Me.lblNetworkQualitySelected.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblNetworkQualitySelected.ForeColor = System.Drawing.Color.White
        Me.lblNetworkQualitySelected.Location = New System.Drawing.Point(47, 190)
        Me.lblNetworkQualitySelected.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblNetworkQualitySelected.Name = "lblNetworkQualitySelected"
        Me.lblNetworkQualitySelected.Size = New System.Drawing.Size(159, 16)
        Me.lblNetworkQualitySelected.TabIndex = 3
        Me.lblNetworkQualitySelected.Text = "Network Quality Selected:"
        Me.lblNetworkQualitySelected.Visible = False
        '
        'lblNetworkType
        '
        Me.lblNetworkType.AutoSize = True
        Me.lblNetworkType.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblNetworkType.ForeColor = System.Drawing.Color.White
        Me.lblNetworkType.Location = New System.Drawing.Point(57, 159)
        Me.lblNetworkType.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblNetworkType.Name = "lblNetworkType"
        Me.lblNetworkType.Size = New System.Drawing.Size(82, 16)
        Me.lblNetworkType.TabIndex = 2
        Me.lblNetworkType.Text = "network type"
        Me.lblNetworkType.Visible = False
        '
        'lblNetworkTypeSelected
        '
        Me.lblNetworkTypeSelected.AutoSize = True
        Me.lblNetworkTypeSelected.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblNetworkTypeSelected.ForeColor = System.Drawing.Color.White
        Me.lblNetworkTypeSelected.Location = New System.Drawing.Point(47, 134)
        Me.lblNetworkTypeSelected.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblNetworkTypeSelected.Name = "lblNetworkTypeSelected"
        Me.lblNetworkTypeSelected.Size = New System.Drawing.Size(145, 16)
        Me.lblNetworkTypeSelected.TabIndex = 1
        Me.lblNetworkTypeSelected.Text = "Network Type Selected:"
        Me.lblNetworkTypeSelected.Visible = False
        '
        'pbNetCalculationCheckMark
        '
        Me.pbNetCalculationCheckMark.Image = CType(resources.GetObject("pbNetCalculationCheckMark.Image"), System.Drawing.Image)
        Me.pbNetCalculationCheckMark.Location = New System.Drawing.Point(15, 396)
        Me.pbNetCalculationCheckMark.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.pbNetCalculationCheckMark.Name = "pbNetCalculationCheckMark"
        Me.pbNetCalculationCheckMark.Size = New System.Drawing.Size(36, 34)
        Me.pbNetCalculationCheckMark.TabIndex = 61
        Me.pbNetCalculationCheckMark.TabStop = False
        Me.pbNetCalculationCheckMark.Visible = False
        '
        'pbNetworkTypeSelectedCheckMark
        '
        Me.pbNetworkTypeSelectedCheckMark.Image = CType(resources.GetObject("pbNetworkTypeSelectedCheckMark.Image"), System.Drawing.Image)
        Me.pbNetworkTypeSelectedCheckMark.Location = New System.Drawing.Point(12, 126)
        Me.pbNetworkTypeSelectedCheckMark.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.pbNetworkTypeSelectedCheckMark.Name = "pbNetworkTypeSelectedCheckMark"
        Me.pbNetworkTypeSelectedCheckMark.Size = New System.Drawing.Size(36, 34)
        Me.pbNetworkTypeSelectedCheckMark.TabIndex = 58
        Me.pbNetworkTypeSelectedCheckMark.TabStop = False
        Me.pbNetworkTypeSelectedCheckMark.Visible = False
        '
        'pbTransferSizeSelectedCheckMark
        '
        Me.pbTransferSizeSelectedCheckMark.Image = CType(resources.GetObject("pbTransferSizeSelectedCheckMark.Image"), System.Drawing.Image)
        Me.pbTransferSizeSelectedCheckMark.Location = New System.Drawing.Point(15, 315)
        Me.pbTransferSizeSelectedCheckMark.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.pbTransferSizeSelectedCheckMark.Name = "pbTransferSizeSelectedCheckMark"
        Me.pbTransferSizeSelectedCheckMark.Size = New System.Drawing.Size(36, 34)
        Me.pbTransferSizeSelectedCheckMark.TabIndex = 57
        Me.pbTransferSizeSelectedCheckMark.TabStop = False
        Me.pbTransferSizeSelectedCheckMark.Visible = False
        '
        'pbNetworkQualitySelectedCheckMark
        '
        Me.pbNetworkQualitySelectedCheckMark.Image = CType(resources.GetObject("pbNetworkQualitySelectedCheckMark.Image"), System.Drawing.Image)
        Me.pbNetworkQualitySelectedCheckMark.Location = New System.Drawing.Point(12, 182)
        Me.pbNetworkQualitySelectedCheckMark.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.pbNetworkQualitySelectedCheckMark.Name = "pbNetworkQualitySelectedCheckMark"
        Me.pbNetworkQualitySelectedCheckMark.Size = New System.Drawing.Size(36, 34)
        Me.pbNetworkQualitySelectedCheckMark.TabIndex = 56
        Me.pbNetworkQualitySelectedCheckMark.TabStop = False
        Me.pbNetworkQualitySelectedCheckMark.Visible = False
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label56.ForeColor = System.Drawing.Color.White
        Me.Label56.Location = New System.Drawing.Point(9, 22)
        Me.Label56.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(89, 16)
        Me.Label56.TabIndex = 0
        Me.Label56.Text = "Your Choices:"
        '
        'gbStep1
        '
        Me.gbStep1.Controls.Add(Me.rbModeBasic)
        Me.gbStep1.Controls.Add(Me.rbModeAdvanced)
        Me.gbStep1.Controls.Add(Me.Label83)
        Me.gbStep1.Controls.Add(Me.Label82)
        Me.gbStep1.Controls.Add(Me.FlowLayoutPanel1)
        Me.gbStep1.Controls.Add(Me.clStep1NextStep)
        Me.gbStep1.Controls.Add(Me.Label59)
        Me.gbStep1.Controls.Add(Me.Label60)
        Me.gbStep1.Controls.Add(Me.pbMagicWand)
        Me.gbStep1.Controls.Add(Me.Label61)
        Me.gbStep1.Controls.Add(Me.Label62)
        Me.gbStep1.Location = New System.Drawing.Point(18, 34)
        Me.gbStep1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.gbStep1.Name = "gbStep1"
        Me.gbStep1.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.gbStep1.Size = New System.Drawing.Size(472, 526)
        Me.gbStep1.TabIndex = 55
        Me.gbStep1.TabStop = False
        '
        'rbModeBasic
        '
        Me.rbModeBasic.AutoSize = True
        Me.rbModeBasic.Checked = True
        Me.rbModeBasic.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.rbModeBasic.ForeColor = System.Drawing.Color.White
        Me.rbModeBasic.Location = New System.Drawing.Point(278, 264)
        Me.rbModeBasic.Name = "rbModeBasic"
        Me.rbModeBasic.Size = New System.Drawing.Size(59, 20)
        Me.rbModeBasic.TabIndex = 123
        Me.rbModeBasic.TabStop = True
        Me.rbModeBasic.Text = "Basic"
        Me.rbModeBasic.UseVisualStyleBackColor = True
        '
        'rbModeAdvanced
        '
        Me.rbModeAdvanced.AutoSize = True
        Me.rbModeAdvanced.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.rbModeAdvanced.ForeColor = System.Drawing.Color.White
        Me.rbModeAdvanced.Location = New System.Drawing.Point(358, 264)
        Me.rbModeAdvanced.Name = "rbModeAdvanced"
        Me.rbModeAdvanced.Size = New System.Drawing.Size(82, 20)
        Me.rbModeAdvanced.TabIndex = 122
        Me.rbModeAdvanced.Text = "Advanced"
        Me.rbModeAdvanced.UseVisualStyleBackColor = True
        '
        'Label83
        '
        Me.Label83.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label83.ForeColor = System.Drawing.Color.White
        Me.Label83.Location = New System.Drawing.Point(13, 267)
        Me.Label83.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(448, 25)
        Me.Label83.TabIndex = 94
        Me.Label83.Text = "You can run this Wizard in two modes:"
        '
        'Label82
        '
        Me.Label82.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label82.ForeColor = System.Drawing.Color.White
        Me.Label82.Location = New System.Drawing.Point(13, 314)
        Me.Label82.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(448, 25)
        Me.Label82.TabIndex = 93
        Me.Label82.Text = "Need more help?"
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.Label57)
        Me.FlowLayoutPanel1.Controls.Add(Me.pbStep1Help1)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label58)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(13, 351)
        Me.FlowLayoutPanel1.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(450, 39)
        Me.FlowLayoutPanel1.TabIndex = 55
        Me.FlowLayoutPanel1.WrapContents = False
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label57.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label57.ForeColor = System.Drawing.Color.White
        Me.Label57.Location = New System.Drawing.Point(0, 0)
        Me.Label57.Margin = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(133, 32)
        Me.Label57.TabIndex = 47
        Me.Label57.Text = "Mouse hover over this"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pbStep1Help1
        '
        Me.pbStep1Help1.Image = CType(resources.GetObject("pbStep1Help1.Image"), System.Drawing.Image)
        Me.pbStep1Help1.Location = New System.Drawing.Point(143, 4)
        Me.pbStep1Help1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.pbStep1Help1.Name = "pbStep1Help1"
        Me.pbStep1Help1.Size = New System.Drawing.Size(24, 24)
        Me.pbStep1Help1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbStep1Help1.TabIndex = 44
        Me.pbStep1Help1.TabStop = False
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label58.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label58.ForeColor = System.Drawing.Color.White
        Me.Label58.Location = New System.Drawing.Point(177, 0)
        Me.Label58.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(139, 32)
        Me.Label58.TabIndex = 54
        Me.Label58.Text = "symbol for assistance."
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'clStep1NextStep
        '
        Me.clStep1NextStep.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.clStep1NextStep, ICreate.Controls.Bars.CommandItem).ForeColor = System.Drawing.Color.White
        CType(Me.clStep1NextStep, ICreate.Controls.Bars.CommandItem).Image = CType(resources.GetObject("clStep1NextStep.Image"), System.Drawing.Image)
        Me.clStep1NextStep.Location = New System.Drawing.Point(156, 465)
        Me.clStep1NextStep.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.clStep1NextStep.Name = "clStep1NextStep"
        Me.clStep1NextStep.Size = New System.Drawing.Size(42, 42)
        Me.clStep1NextStep.TabIndex = 43
        CType(Me.clStep1NextStep, ICreate.Controls.Bars.CommandItem).TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.White
        Me.Label59.Location = New System.Drawing.Point(9, 22)
        Me.Label59.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(48, 16)
        Me.Label59.TabIndex = 46
        Me.Label59.Text = "Step 1"
        '
        'Label60
        '
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Label60.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label60.ForeColor = System.Drawing.Color.White
        Me.Label60.Location = New System.Drawing.Point(232, 76)
        Me.Label60.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(192, 89)
        Me.Label60.TabIndex = 42
        Me.Label60.Text = "Get ready." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "There are 6 more steps." & _
            ""
        '
        'pbMagicWand
        '
        Me.pbMagicWand.BackColor = System.Drawing.Color.Transparent
        Me.pbMagicWand.Image = CType(resources.GetObject("pbMagicWand.Image"), System.Drawing.Image)
        Me.pbMagicWand.Location = New System.Drawing.Point(38, 26)
        Me.pbMagicWand.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.pbMagicWand.Name = "pbMagicWand"
        Me.pbMagicWand.Size = New System.Drawing.Size(184, 170)
        Me.pbMagicWand.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbMagicWand.TabIndex = 53
        Me.pbMagicWand.TabStop = False
        '
        'Label61
        '
        Me.Label61.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label61.ForeColor = System.Drawing.Color.White
        Me.Label61.Location = New System.Drawing.Point(9, 444)
        Me.Label61.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(454, 45)
        Me.Label61.TabIndex = 40
        Me.Label61.Text = "Use the buttons at the bottom of this wizard to navigate between the steps."
        '
        'Label62
        '
        Me.Label62.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label62.ForeColor = System.Drawing.Color.White
        Me.Label62.Location = New System.Drawing.Point(9, 216)
        Me.Label62.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(454, 27)
        Me.Label62.TabIndex = 36
        Me.Label62.Text = "The GaldaLor Synergy SnapCalc Wizard will ask you a few simple questions."
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.clPreviousStep)
        Me.GroupBox9.Controls.Add(Me.clNextStep)
        Me.GroupBox9.Location = New System.Drawing.Point(18, 568)
        Me.GroupBox9.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox9.Name = "GroupBox9"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
#End Region

End Class
