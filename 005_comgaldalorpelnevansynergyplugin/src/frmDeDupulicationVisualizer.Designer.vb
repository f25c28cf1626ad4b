Partial Class frmDeDupulicationVisualizer
    Inherits com.galdalor.pelnevan.synergy.pluginAPI.SynergyForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDeDupulicationVisualizer))
        Dim ChartArea7 As Dundas.Charting.WinControl.ChartArea = New Dundas.Charting.WinControl.ChartArea
        Dim Legend7 As Dundas.Charting.WinControl.Legend = New Dundas.Charting.WinControl.Legend
        Dim Series9 As Dundas.Charting.WinControl.Series = New Dundas.Charting.WinControl.Series
        Dim DataPoint62 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 900)
        Dim Series10 As Dundas.Charting.WinControl.Series = New Dundas.Charting.WinControl.Series
        Dim DataPoint63 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 600)
        Dim Title7 As Dundas.Charting.WinControl.Title = New Dundas.Charting.WinControl.Title
        Dim NumericIndicator1 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
        Dim InputValue1 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim NumericIndicator2 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
        Dim InputValue2 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim NumericIndicator3 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
        Dim InputValue3 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim NumericIndicator4 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
        Dim InputValue4 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim NumericIndicator5 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
        Dim InputValue5 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim NumericIndicator6 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
        Dim InputValue6 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim NumericIndicator7 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
        Dim InputValue7 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim NumericIndicator8 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
        Dim InputValue8 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim NumericIndicator9 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
        Dim InputValue9 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim ChartArea8 As Dundas.Charting.WinControl.ChartArea = New Dundas.Charting.WinControl.ChartArea
        Dim Legend8 As Dundas.Charting.WinControl.Legend = New Dundas.Charting.WinControl.Legend
        Dim Series11 As Dundas.Charting.WinControl.Series = New Dundas.Charting.WinControl.Series
        Dim DataPoint81 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 30)
        Dim DataPoint82 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 45)
        Dim DataPoint83 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 45)
        Dim DataPoint84 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 65)
        Dim DataPoint85 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 65)
        Dim DataPoint86 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 70)
        Dim DataPoint87 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 70)
        Dim DataPoint88 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 75)
        Dim DataPoint89 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 75)
        Dim Series12 As Dundas.Charting.WinControl.Series = New Dundas.Charting.WinControl.Series
        Dim DataPoint90 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 70)
        Dim DataPoint91 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 55)
        Dim DataPoint92 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 55)
        Dim DataPoint93 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 35)
        Dim DataPoint94 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 35)
        Dim DataPoint95 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 30)
        Dim DataPoint96 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 30)
        Dim DataPoint97 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 25)
        Dim DataPoint98 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 25)
        Dim ChartArea9 As Dundas.Charting.WinControl.ChartArea = New Dundas.Charting.WinControl.ChartArea
        Dim Legend9 As Dundas.Charting.WinControl.Legend = New Dundas.Charting.WinControl.Legend
        Dim Series13 As Dundas.Charting.WinControl.Series = New Dundas.Charting.WinControl.Series
        Dim DataPoint99 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 50)
        Dim DataPoint100 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 50)
        Dim DataPoint101 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 50)
        Dim DataPoint102 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 50)
        Dim DataPoint103 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 50)
        Dim DataPoint104 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 50)
        Dim DataPoint105 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 50)
        Dim DataPoint106 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 50)
        Dim DataPoint107 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 50)
        Dim Series14 As Dundas.Charting.WinControl.Series = New Dundas.Charting.WinControl.Series
        Dim DataPoint108 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 50)
        Dim DataPoint109 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 50)
        Dim DataPoint110 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 50)
        Dim DataPoint111 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 50)
        Dim DataPoint112 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 50)
        Dim DataPoint113 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 50)
        Dim DataPoint114 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 50)
        Dim DataPoint115 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 50)
        Dim DataPoint116 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 50)
        Dim Title8 As Dundas.Charting.WinControl.Title = New Dundas.Charting.WinControl.Title
        Dim ChartArea10 As Dundas.Charting.WinControl.ChartArea = New Dundas.Charting.WinControl.ChartArea
        Dim Legend10 As Dundas.Charting.WinControl.Legend = New Dundas.Charting.WinControl.Legend
        Dim Series15 As Dundas.Charting.WinControl.Series = New Dundas.Charting.WinControl.Series
        Dim DataPoint118 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 50)
        Dim DataPoint119 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 50)
        Dim DataPoint120 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 50)
        Dim DataPoint121 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 50)
        Dim DataPoint122 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 50)
        Dim DataPoint8 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 50)
        Dim DataPoint9 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 50)
        Dim DataPoint10 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 50)
        Dim DataPoint11 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 50)
        Dim Series16 As Dundas.Charting.WinControl.Series = New Dundas.Charting.WinControl.Series
        Dim DataPoint123 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 50)
        Dim DataPoint124 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 50)
        Dim DataPoint125 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 50)
        Dim DataPoint126 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 50)
        Dim DataPoint127 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 50)
        Dim DataPoint128 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 50)
        Dim DataPoint129 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 50)
        Dim DataPoint130 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 50)
        Dim DataPoint131 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0, 50)
        Dim Title9 As Dundas.Charting.WinControl.Title = New Dundas.Charting.WinControl.Title
        Me.TabControlAdv1 = New Syncfusion.Windows.Forms.Tools.TabControlAdv
        Me.TabPageAdv1 = New Syncfusion.Windows.Forms.Tools.TabPageAdv
        Me.Label15 = New System.Windows.Forms.Label
        Me.SuperPanel3 = New ICreate.Controls.Bars.SuperPanel
        Me.pbTotalStorageSaved = New System.Windows.Forms.PictureBox
        Me.lblTotalStorageSaved = New System.Windows.Forms.Label
        Me.lblTotalStorageSavedPercent = New System.Windows.Forms.Label
        Me.SuperPanel2 = New ICreate.Controls.Bars.SuperPanel
        Me.chartCapacity = New Dundas.Charting.WinControl.Chart
        Me.lblAfterTB = New System.Windows.Forms.Label
        Me.lblBeforeTB = New System.Windows.Forms.Label
        Me.SuperPanel1 = New ICreate.Controls.Bars.SuperPanel
        Me.pbEnterData = New System.Windows.Forms.PictureBox
        Me.lblDocumentArchivalsUnits = New System.Windows.Forms.Label
        Me.lblEngineeringArchivalsUnits = New System.Windows.Forms.Label
        Me.lblDocumentArchivalsTB = New System.Windows.Forms.Label
        Me.lblMixedEnterpriseDataUnits = New System.Windows.Forms.Label
        Me.lblEmailPSTsUnits = New System.Windows.Forms.Label
        Me.lblCIFSSharesUnits = New System.Windows.Forms.Label
        Me.lblHomeDirsUnits = New System.Windows.Forms.Label
        Me.lblDatabaseUnits = New System.Windows.Forms.Label
        Me.lblGeoseismicUnits = New System.Windows.Forms.Label
        Me.lblVMwareUnits = New System.Windows.Forms.Label
        Me.lblVMwareTB = New System.Windows.Forms.Label
        Me.lblMixedEnterpriseDataTB = New System.Windows.Forms.Label
        Me.lblHomeDirsTB = New System.Windows.Forms.Label
        Me.lblGeoseismicTB = New System.Windows.Forms.Label
        Me.lblEngineeringArchivalsTB = New System.Windows.Forms.Label
        Me.lblEmailPSTsTB = New System.Windows.Forms.Label
        Me.lblDatabaseTB = New System.Windows.Forms.Label
        Me.lblCIFSSharesTB = New System.Windows.Forms.Label
        Me.gcEngineeringArchivals = New Dundas.Gauges.WinControl.GaugeContainer
        Me.gcDocumentArchivals = New Dundas.Gauges.WinControl.GaugeContainer
        Me.gcMixedEnterpriseData = New Dundas.Gauges.WinControl.GaugeContainer
        Me.gcEmailPSTs = New Dundas.Gauges.WinControl.GaugeContainer
        Me.gcCIFSShares = New Dundas.Gauges.WinControl.GaugeContainer
        Me.gcHomeDirs = New Dundas.Gauges.WinControl.GaugeContainer
        Me.gcDatabase = New Dundas.Gauges.WinControl.GaugeContainer
        Me.gcGeoseismic = New Dundas.Gauges.WinControl.GaugeContainer
        Me.gcVMware = New Dundas.Gauges.WinControl.GaugeContainer
        Me.lblCIFSSharesHeader = New System.Windows.Forms.Label
        Me.lblDocumentArchivalsHeader = New System.Windows.Forms.Label
        Me.chartPrimaryArchivalData = New Dundas.Charting.WinControl.Chart
        Me.lblDatabaseHeader = New System.Windows.Forms.Label
        Me.lblEmailPSTsHeader = New System.Windows.Forms.Label
        Me.lblEngineeringArchivalsHeader = New System.Windows.Forms.Label
        Me.lblGeoseismicHeader = New System.Windows.Forms.Label
        Me.lblHomeDirsHeader = New System.Windows.Forms.Label
        Me.lblMixedEnterpriseDataHeader = New System.Windows.Forms.Label
        Me.lblVMwareHeader = New System.Windows.Forms.Label
        Me.TabPageAdv2 = New Syncfusion.Windows.Forms.Tools.TabPageAdv
        Me.ButtonBar1 = New ICreate.Controls.Bars.ButtonBar
        Me.bbCancel = New ICreate.Controls.Bars.ButtonBarButton
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.IntegerTextBox1 = New Syncfusion.Windows.Forms.Tools.IntegerTextBox
        Me.IntegerTextBox2 = New Syncfusion.Windows.Forms.Tools.IntegerTextBox
        Me.IntegerTextBox3 = New Syncfusion.Windows.Forms.Tools.IntegerTextBox
        Me.IntegerTextBox4 = New Syncfusion.Windows.Forms.Tools.IntegerTextBox
        Me.IntegerTextBox5 = New Syncfusion.Windows.Forms.Tools.IntegerTextBox
        Me.IntegerTextBox7 = New Syncfusion.Windows.Forms.Tools.IntegerTextBox
        Me.IntegerTextBox8 = New Syncfusion.Windows.Forms.Tools.IntegerTextBox
        Me.IntegerTextBox9 = New Syncfusion.Windows.Forms.Tools.IntegerTextBox
        Me.IntegerTextBox10 = New Syncfusion.Windows.Forms.Tools.IntegerTextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Chart1 = New Dundas.Charting.WinControl.Chart
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.IntegerTextBox19 = New Syncfusion.Windows.Forms.Tools.IntegerTextBox
        Me.IntegerTextBox20 = New Syncfusion.Windows.Forms.Tools.IntegerTextBox
        Me.IntegerTextBox21 = New Syncfusion.Windows.Forms.Tools.IntegerTextBox
        Me.IntegerTextBox22 = New Syncfusion.Windows.Forms.Tools.IntegerTextBox
        Me.IntegerTextBox23 = New Syncfusion.Windows.Forms.Tools.IntegerTextBox
        Me.IntegerTextBox24 = New Syncfusion.Windows.Forms.Tools.IntegerTextBox
        Me.IntegerTextBox25 = New Syncfusion.Windows.Forms.Tools.IntegerTextBox
        Me.IntegerTextBox26 = New Syncfusion.Windows.Forms.Tools.IntegerTextBox
        Me.IntegerTextBox27 = New Syncfusion.Windows.Forms.Tools.IntegerTextBox
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.Chart2 = New Dundas.Charting.WinControl.Chart
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.TabControlAdv1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlAdv1.SuspendLayout()
        Me.TabPageAdv1.SuspendLayout()
        CType(Me.SuperPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperPanel3.SuspendLayout()
        CType(Me.pbTotalStorageSaved, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SuperPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperPanel2.SuspendLayout()
        CType(Me.chartCapacity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SuperPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperPanel1.SuspendLayout()
        CType(Me.pbEnterData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcEngineeringArchivals, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcDocumentArchivals, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcMixedEnterpriseData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcEmailPSTs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcCIFSShares, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcHomeDirs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcDatabase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcGeoseismic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcVMware, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chartPrimaryArchivalData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IntegerTextBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IntegerTextBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IntegerTextBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IntegerTextBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IntegerTextBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IntegerTextBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IntegerTextBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IntegerTextBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IntegerTextBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IntegerTextBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IntegerTextBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IntegerTextBox21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IntegerTextBox22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IntegerTextBox23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IntegerTextBox24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IntegerTextBox25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IntegerTextBox26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IntegerTextBox27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControlAdv1
        '
        Me.TabControlAdv1.Controls.Add(Me.TabPageAdv1)
        Me.TabControlAdv1.Controls.Add(Me.TabPageAdv2)
        Me.TabControlAdv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlAdv1.Location = New System.Drawing.Point(0, 0)
        Me.TabControlAdv1.Name = "TabControlAdv1"
        Me.TabControlAdv1.Size = New System.Drawing.Size(782, 595)
        Me.TabControlAdv1.TabIndex = 0
        '
        'TabPageAdv1
        '
        Me.TabPageAdv1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.TabPageAdv1.Controls.Add(Me.Label15)
        Me.TabPageAdv1.Controls.Add(Me.SuperPanel3)
        Me.TabPageAdv1.Controls.Add(Me.SuperPanel2)
        Me.TabPageAdv1.Controls.Add(Me.SuperPanel1)
        Me.TabPageAdv1.Location = New System.Drawing.Point(1, 28)
        Me.TabPageAdv1.Name = "TabPageAdv1"
        Me.TabPageAdv1.Size = New System.Drawing.Size(779, 565)
        Me.TabPageAdv1.TabFont = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPageAdv1.TabIndex = 1
        Me.TabPageAdv1.Text = "Primary or Archival Data"
        Me.TabPageAdv1.ThemesEnabled = False
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(7, 339)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(760, 25)
        Me.Label15.TabIndex = 76
        Me.Label15.Text = "Mouse over graph bars to see savings comparison"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SuperPanel3
        '
        Me.SuperPanel3.Animation = CType(resources.GetObject("SuperPanel3.Animation"), ICreate.Controls.Bars.ImageSource)
        Me.SuperPanel3.AnimationBounds = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me.SuperPanel3.AnimationFile = False
        Me.SuperPanel3.BackColor = System.Drawing.Color.Transparent
        Me.SuperPanel3.BorderColor = System.Drawing.SystemColors.Control
        Me.SuperPanel3.Controls.Add(Me.pbTotalStorageSaved)
        Me.SuperPanel3.Controls.Add(Me.lblTotalStorageSaved)
        Me.SuperPanel3.Controls.Add(Me.lblTotalStorageSavedPercent)
        Me.SuperPanel3.Image = CType(resources.GetObject("SuperPanel3.Image"), ICreate.Controls.Bars.ImageSource)
        Me.SuperPanel3.ImageBounds = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me.SuperPanel3.ImageFile = False
        Me.SuperPanel3.Location = New System.Drawing.Point(552, 368)
        Me.SuperPanel3.Name = "SuperPanel3"
        Me.SuperPanel3.RoundingCorners = CType(resources.GetObject("SuperPanel3.RoundingCorners"), ICreate.Controls.Bars.Rounding)
        Me.SuperPanel3.Size = New System.Drawing.Size(218, 186)
        Me.SuperPanel3.TabIndex = 68
        Me.SuperPanel3.TitleFont = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.SuperPanel3.TitleText = Nothing
        Me.SuperPanel3.Watermark = CType(resources.GetObject("SuperPanel3.Watermark"), ICreate.Controls.Bars.ImageSource)
        Me.SuperPanel3.WatermarkBounds = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me.SuperPanel3.WatermarkFile = False
        '
        'pbTotalStorageSaved
        '
        Me.pbTotalStorageSaved.Image = CType(resources.GetObject("pbTotalStorageSaved.Image"), System.Drawing.Image)
        Me.pbTotalStorageSaved.Location = New System.Drawing.Point(8, 8)
        Me.pbTotalStorageSaved.Name = "pbTotalStorageSaved"
        Me.pbTotalStorageSaved.Size = New System.Drawing.Size(25, 30)
        Me.pbTotalStorageSaved.TabIndex = 76
        Me.pbTotalStorageSaved.TabStop = False
        '
        'lblTotalStorageSaved
        '
        Me.lblTotalStorageSaved.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalStorageSaved.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalStorageSaved.ForeColor = System.Drawing.Color.White
        Me.lblTotalStorageSaved.Location = New System.Drawing.Point(3, 35)
        Me.lblTotalStorageSaved.Name = "lblTotalStorageSaved"
        Me.lblTotalStorageSaved.Size = New System.Drawing.Size(212, 67)
        Me.lblTotalStorageSaved.TabIndex = 75
        Me.lblTotalStorageSaved.Text = "Total Storage Saved"
        Me.lblTotalStorageSaved.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTotalStorageSavedPercent
        '
        Me.lblTotalStorageSavedPercent.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalStorageSavedPercent.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalStorageSavedPercent.ForeColor = System.Drawing.Color.White
        Me.lblTotalStorageSavedPercent.Location = New System.Drawing.Point(3, 99)
        Me.lblTotalStorageSavedPercent.Name = "lblTotalStorageSavedPercent"
        Me.lblTotalStorageSavedPercent.Size = New System.Drawing.Size(212, 80)
        Me.lblTotalStorageSavedPercent.TabIndex = 51
        Me.lblTotalStorageSavedPercent.Text = "0"
        Me.lblTotalStorageSavedPercent.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SuperPanel2
        '
        Me.SuperPanel2.Animation = CType(resources.GetObject("SuperPanel2.Animation"), ICreate.Controls.Bars.ImageSource)
        Me.SuperPanel2.AnimationBounds = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me.SuperPanel2.AnimationFile = False
        Me.SuperPanel2.BackColor = System.Drawing.Color.Transparent
        Me.SuperPanel2.BorderColor = System.Drawing.SystemColors.Control
        Me.SuperPanel2.Controls.Add(Me.chartCapacity)
        Me.SuperPanel2.Controls.Add(Me.lblAfterTB)
        Me.SuperPanel2.Controls.Add(Me.lblBeforeTB)
        Me.SuperPanel2.Image = CType(resources.GetObject("SuperPanel2.Image"), ICreate.Controls.Bars.ImageSource)
        Me.SuperPanel2.ImageBounds = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me.SuperPanel2.ImageFile = False
        Me.SuperPanel2.Location = New System.Drawing.Point(10, 368)
        Me.SuperPanel2.Name = "SuperPanel2"
        Me.SuperPanel2.RoundingCorners = CType(resources.GetObject("SuperPanel2.RoundingCorners"), ICreate.Controls.Bars.Rounding)
        Me.SuperPanel2.Size = New System.Drawing.Size(526, 186)
        Me.SuperPanel2.TabIndex = 67
        Me.SuperPanel2.TitleFont = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.SuperPanel2.TitleText = Nothing
        Me.SuperPanel2.Watermark = CType(resources.GetObject("SuperPanel2.Watermark"), ICreate.Controls.Bars.ImageSource)
        Me.SuperPanel2.WatermarkBounds = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me.SuperPanel2.WatermarkFile = False
        '
        'chartCapacity
        '
        Me.chartCapacity.BackColor = System.Drawing.Color.Transparent
        Me.chartCapacity.BorderLineColor = System.Drawing.Color.LightSlateGray
        Me.chartCapacity.BorderSkin.FrameBackColor = System.Drawing.Color.Transparent
        Me.chartCapacity.BorderSkin.FrameBackGradientEndColor = System.Drawing.Color.LightBlue
        Me.chartCapacity.BorderSkin.PageColor = System.Drawing.SystemColors.Control
        ChartArea7.Area3DStyle.Enable3D = True
        ChartArea7.Area3DStyle.Light = Dundas.Charting.WinControl.LightStyle.Realistic
        ChartArea7.AxisX.Enabled = Dundas.Charting.WinControl.AxisEnabled.False
        ChartArea7.AxisX.LabelStyle.FontColor = System.Drawing.Color.White
        ChartArea7.AxisX.LabelStyle.Format = "G"
        ChartArea7.AxisX.LabelStyle.Interval = 0
        ChartArea7.AxisX.LabelStyle.IntervalOffset = 0
        ChartArea7.AxisX.LabelStyle.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea7.AxisX.LabelStyle.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea7.AxisX.LineColor = System.Drawing.Color.White
        ChartArea7.AxisX.MajorGrid.Enabled = False
        ChartArea7.AxisX.MajorGrid.Interval = 0
        ChartArea7.AxisX.MajorGrid.IntervalOffset = 0
        ChartArea7.AxisX.MajorGrid.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea7.AxisX.MajorGrid.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea7.AxisX.MajorGrid.LineColor = System.Drawing.Color.White
        ChartArea7.AxisX.MajorGrid.LineStyle = Dundas.Charting.WinControl.ChartDashStyle.Dash
        ChartArea7.AxisX.MajorTickMark.Enabled = False
        ChartArea7.AxisX.MajorTickMark.Interval = 0
        ChartArea7.AxisX.MajorTickMark.IntervalOffset = 0
        ChartArea7.AxisX.MajorTickMark.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea7.AxisX.MajorTickMark.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea7.AxisX.MajorTickMark.LineColor = System.Drawing.Color.White
        ChartArea7.AxisX.MajorTickMark.Style = Dundas.Charting.WinControl.TickMarkStyle.None
        ChartArea7.AxisX.Margin = False
        ChartArea7.AxisX.MinorGrid.LineColor = System.Drawing.Color.White
        ChartArea7.AxisX.MinorTickMark.LineColor = System.Drawing.Color.White
        ChartArea7.AxisX.TitleColor = System.Drawing.Color.White
        ChartArea7.AxisX2.LabelStyle.FontColor = System.Drawing.Color.White
        ChartArea7.AxisX2.LabelStyle.Interval = 0
        ChartArea7.AxisX2.LabelStyle.IntervalOffset = 0
        ChartArea7.AxisX2.LabelStyle.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea7.AxisX2.LabelStyle.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea7.AxisX2.LineColor = System.Drawing.Color.White
        ChartArea7.AxisX2.MajorGrid.Interval = 0
        ChartArea7.AxisX2.MajorGrid.IntervalOffset = 0
        ChartArea7.AxisX2.MajorGrid.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea7.AxisX2.MajorGrid.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea7.AxisX2.MajorGrid.LineColor = System.Drawing.Color.White
        ChartArea7.AxisX2.MajorTickMark.Interval = 0
        ChartArea7.AxisX2.MajorTickMark.IntervalOffset = 0
        ChartArea7.AxisX2.MajorTickMark.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea7.AxisX2.MajorTickMark.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea7.AxisX2.MajorTickMark.LineColor = System.Drawing.Color.White
        ChartArea7.AxisX2.MinorGrid.LineColor = System.Drawing.Color.White
        ChartArea7.AxisX2.MinorTickMark.LineColor = System.Drawing.Color.White
        ChartArea7.AxisX2.TitleColor = System.Drawing.Color.White
        ChartArea7.AxisY.LabelStyle.FontColor = System.Drawing.Color.White
        ChartArea7.AxisY.LabelStyle.Interval = 0
        ChartArea7.AxisY.LabelStyle.IntervalOffset = 0
        ChartArea7.AxisY.LabelStyle.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea7.AxisY.LabelStyle.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea7.AxisY.LineColor = System.Drawing.Color.White
        ChartArea7.AxisY.MajorGrid.Interval = 0
        ChartArea7.AxisY.MajorGrid.IntervalOffset = 0
        ChartArea7.AxisY.MajorGrid.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea7.AxisY.MajorGrid.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea7.AxisY.MajorGrid.LineColor = System.Drawing.Color.White
        ChartArea7.AxisY.MajorGrid.LineStyle = Dundas.Charting.WinControl.ChartDashStyle.Dash
        ChartArea7.AxisY.MajorTickMark.Interval = 0
        ChartArea7.AxisY.MajorTickMark.IntervalOffset = 0
        ChartArea7.AxisY.MajorTickMark.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea7.AxisY.MajorTickMark.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea7.AxisY.MajorTickMark.LineColor = System.Drawing.Color.White
        ChartArea7.AxisY.MinorGrid.LineColor = System.Drawing.Color.White
        ChartArea7.AxisY.MinorTickMark.LineColor = System.Drawing.Color.White
        ChartArea7.AxisY.TitleColor = System.Drawing.Color.White
        ChartArea7.AxisY2.LabelStyle.FontColor = System.Drawing.Color.White
        ChartArea7.AxisY2.LabelStyle.Interval = 0
        ChartArea7.AxisY2.LabelStyle.IntervalOffset = 0
        ChartArea7.AxisY2.LabelStyle.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea7.AxisY2.LabelStyle.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea7.AxisY2.LineColor = System.Drawing.Color.White
        ChartArea7.AxisY2.MajorGrid.Interval = 0
        ChartArea7.AxisY2.MajorGrid.IntervalOffset = 0
        ChartArea7.AxisY2.MajorGrid.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea7.AxisY2.MajorGrid.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea7.AxisY2.MajorGrid.LineColor = System.Drawing.Color.White
        ChartArea7.AxisY2.MajorTickMark.Interval = 0
        ChartArea7.AxisY2.MajorTickMark.IntervalOffset = 0
        ChartArea7.AxisY2.MajorTickMark.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea7.AxisY2.MajorTickMark.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea7.AxisY2.MajorTickMark.LineColor = System.Drawing.Color.White
        ChartArea7.AxisY2.MinorGrid.LineColor = System.Drawing.Color.White
        ChartArea7.AxisY2.MinorTickMark.LineColor = System.Drawing.Color.White
        ChartArea7.AxisY2.TitleColor = System.Drawing.Color.White
        ChartArea7.BackColor = System.Drawing.Color.Transparent
        ChartArea7.BorderColor = System.Drawing.Color.Transparent
        ChartArea7.BorderStyle = Dundas.Charting.WinControl.ChartDashStyle.Solid
        ChartArea7.Name = "Default"
        Me.chartCapacity.ChartAreas.Add(ChartArea7)
        Legend7.Alignment = System.Drawing.StringAlignment.Center
        Legend7.AutoFitText = False
        Legend7.BackColor = System.Drawing.Color.Transparent
        Legend7.BorderColor = System.Drawing.Color.Transparent
        Legend7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Legend7.FontColor = System.Drawing.Color.White
        Legend7.HeaderSeparatorColor = System.Drawing.Color.White
        Legend7.ItemColumnSeparatorColor = System.Drawing.Color.White
        Legend7.LegendStyle = Dundas.Charting.WinControl.LegendStyle.Column
        Legend7.Name = "Default"
        Legend7.ShadowColor = System.Drawing.Color.Transparent
        Legend7.ShadowOffset = 2
        Legend7.TitleColor = System.Drawing.Color.White
        Legend7.TitleSeparatorColor = System.Drawing.Color.White
        Me.chartCapacity.Legends.Add(Legend7)
        Me.chartCapacity.Location = New System.Drawing.Point(-19, -34)
        Me.chartCapacity.Margin = New System.Windows.Forms.Padding(1)
        Me.chartCapacity.Name = "chartCapacity"
        Me.chartCapacity.Palette = Dundas.Charting.WinControl.ChartColorPalette.None
        Me.chartCapacity.PaletteCustomColors = New System.Drawing.Color() {System.Drawing.Color.Gold, System.Drawing.Color.CornflowerBlue}
        Series9.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Series9.CustomAttributes = "DrawingStyle=Cylinder"
        Series9.FontColor = System.Drawing.Color.White
        Series9.Name = "Before"
        DataPoint62.BorderColor = System.Drawing.Color.White
        DataPoint62.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataPoint62.FontColor = System.Drawing.Color.White
        DataPoint62.ShowLabelAsValue = True
        Series9.Points.Add(DataPoint62)
        Series9.ShowLabelAsValue = True
        Series10.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Series10.CustomAttributes = "DrawingStyle=Cylinder"
        Series10.FontColor = System.Drawing.Color.White
        Series10.Name = "After"
        DataPoint63.BorderColor = System.Drawing.Color.White
        DataPoint63.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataPoint63.FontColor = System.Drawing.Color.White
        Series10.Points.Add(DataPoint63)
        Series10.ShowLabelAsValue = True
        Me.chartCapacity.Series.Add(Series9)
        Me.chartCapacity.Series.Add(Series10)
        Me.chartCapacity.Size = New System.Drawing.Size(403, 230)
        Me.chartCapacity.TabIndex = 51
        Me.chartCapacity.Text = "Capacity"
        Title7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title7.Name = "Title1"
        Title7.Text = "Capacity (TB)"
        Me.chartCapacity.Titles.Add(Title7)
        '
        'lblAfterTB
        '
        Me.lblAfterTB.BackColor = System.Drawing.Color.Transparent
        Me.lblAfterTB.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAfterTB.ForeColor = System.Drawing.Color.White
        Me.lblAfterTB.Location = New System.Drawing.Point(358, 95)
        Me.lblAfterTB.Name = "lblAfterTB"
        Me.lblAfterTB.Size = New System.Drawing.Size(161, 28)
        Me.lblAfterTB.TabIndex = 50
        Me.lblAfterTB.Text = "0"
        Me.lblAfterTB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBeforeTB
        '
        Me.lblBeforeTB.BackColor = System.Drawing.Color.Transparent
        Me.lblBeforeTB.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBeforeTB.ForeColor = System.Drawing.Color.White
        Me.lblBeforeTB.Location = New System.Drawing.Point(358, 67)
        Me.lblBeforeTB.Name = "lblBeforeTB"
        Me.lblBeforeTB.Size = New System.Drawing.Size(161, 28)
        Me.lblBeforeTB.TabIndex = 49
        Me.lblBeforeTB.Text = "0"
        Me.lblBeforeTB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SuperPanel1
        '
        Me.SuperPanel1.Animation = CType(resources.GetObject("SuperPanel1.Animation"), ICreate.Controls.Bars.ImageSource)
        Me.SuperPanel1.AnimationBounds = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me.SuperPanel1.AnimationFile = False
        Me.SuperPanel1.BackColor = System.Drawing.Color.Transparent
        Me.SuperPanel1.BorderColor = System.Drawing.SystemColors.Control
        Me.SuperPanel1.Controls.Add(Me.pbEnterData)
        Me.SuperPanel1.Controls.Add(Me.lblDocumentArchivalsUnits)
        Me.SuperPanel1.Controls.Add(Me.lblEngineeringArchivalsUnits)
        Me.SuperPanel1.Controls.Add(Me.lblDocumentArchivalsTB)
        Me.SuperPanel1.Controls.Add(Me.lblMixedEnterpriseDataUnits)
        Me.SuperPanel1.Controls.Add(Me.lblEmailPSTsUnits)
        Me.SuperPanel1.Controls.Add(Me.lblCIFSSharesUnits)
        Me.SuperPanel1.Controls.Add(Me.lblHomeDirsUnits)
        Me.SuperPanel1.Controls.Add(Me.lblDatabaseUnits)
        Me.SuperPanel1.Controls.Add(Me.lblGeoseismicUnits)
        Me.SuperPanel1.Controls.Add(Me.lblVMwareUnits)
        Me.SuperPanel1.Controls.Add(Me.lblVMwareTB)
        Me.SuperPanel1.Controls.Add(Me.lblMixedEnterpriseDataTB)
        Me.SuperPanel1.Controls.Add(Me.lblHomeDirsTB)
        Me.SuperPanel1.Controls.Add(Me.lblGeoseismicTB)
        Me.SuperPanel1.Controls.Add(Me.lblEngineeringArchivalsTB)
        Me.SuperPanel1.Controls.Add(Me.lblEmailPSTsTB)
        Me.SuperPanel1.Controls.Add(Me.lblDatabaseTB)
        Me.SuperPanel1.Controls.Add(Me.lblCIFSSharesTB)
        Me.SuperPanel1.Controls.Add(Me.gcEngineeringArchivals)
        Me.SuperPanel1.Controls.Add(Me.gcDocumentArchivals)
        Me.SuperPanel1.Controls.Add(Me.gcMixedEnterpriseData)
        Me.SuperPanel1.Controls.Add(Me.gcEmailPSTs)
        Me.SuperPanel1.Controls.Add(Me.gcCIFSShares)
        Me.SuperPanel1.Controls.Add(Me.gcHomeDirs)
        Me.SuperPanel1.Controls.Add(Me.gcDatabase)
        Me.SuperPanel1.Controls.Add(Me.gcGeoseismic)
        Me.SuperPanel1.Controls.Add(Me.gcVMware)
        Me.SuperPanel1.Controls.Add(Me.lblCIFSSharesHeader)
        Me.SuperPanel1.Controls.Add(Me.lblDocumentArchivalsHeader)
        Me.SuperPanel1.Controls.Add(Me.chartPrimaryArchivalData)
        Me.SuperPanel1.Controls.Add(Me.lblDatabaseHeader)
        Me.SuperPanel1.Controls.Add(Me.lblEmailPSTsHeader)
        Me.SuperPanel1.Controls.Add(Me.lblEngineeringArchivalsHeader)
        Me.SuperPanel1.Controls.Add(Me.lblGeoseismicHeader)
        Me.SuperPanel1.Controls.Add(Me.lblHomeDirsHeader)
        Me.SuperPanel1.Controls.Add(Me.lblMixedEnterpriseDataHeader)
        Me.SuperPanel1.Controls.Add(Me.lblVMwareHeader)
        Me.SuperPanel1.Image = CType(resources.GetObject("SuperPanel1.Image"), ICreate.Controls.Bars.ImageSource)
        Me.SuperPanel1.ImageBounds = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me.SuperPanel1.ImageFile = False
        Me.SuperPanel1.Location = New System.Drawing.Point(10, 10)
        Me.SuperPanel1.Name = "SuperPanel1"
        Me.SuperPanel1.RoundingCorners = CType(resources.GetObject("SuperPanel1.RoundingCorners"), ICreate.Controls.Bars.Rounding)
        Me.SuperPanel1.Size = New System.Drawing.Size(760, 323)
        Me.SuperPanel1.TabIndex = 66
        Me.SuperPanel1.TitleFont = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.SuperPanel1.TitleForeColor = System.Drawing.Color.White
        Me.SuperPanel1.TitleText = Nothing
        Me.SuperPanel1.Watermark = CType(resources.GetObject("SuperPanel1.Watermark"), ICreate.Controls.Bars.ImageSource)
        Me.SuperPanel1.WatermarkBounds = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me.SuperPanel1.WatermarkFile = False
        '
        'pbEnterData
        '
        Me.pbEnterData.Image = CType(resources.GetObject("pbEnterData.Image"), System.Drawing.Image)
        Me.pbEnterData.Location = New System.Drawing.Point(8, 8)
        Me.pbEnterData.Name = "pbEnterData"
        Me.pbEnterData.Size = New System.Drawing.Size(25, 30)
        Me.pbEnterData.TabIndex = 61
        Me.pbEnterData.TabStop = False
        '
        'lblDocumentArchivalsUnits
        '
        Me.lblDocumentArchivalsUnits.BackColor = System.Drawing.Color.Transparent
        Me.lblDocumentArchivalsUnits.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDocumentArchivalsUnits.ForeColor = System.Drawing.Color.White
        Me.lblDocumentArchivalsUnits.Location = New System.Drawing.Point(590, 289)
        Me.lblDocumentArchivalsUnits.Name = "lblDocumentArchivalsUnits"
        Me.lblDocumentArchivalsUnits.Size = New System.Drawing.Size(68, 23)
        Me.lblDocumentArchivalsUnits.TabIndex = 64
        Me.lblDocumentArchivalsUnits.Text = "TB"
        Me.lblDocumentArchivalsUnits.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblEngineeringArchivalsUnits
        '
        Me.lblEngineeringArchivalsUnits.BackColor = System.Drawing.Color.Transparent
        Me.lblEngineeringArchivalsUnits.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEngineeringArchivalsUnits.ForeColor = System.Drawing.Color.White
        Me.lblEngineeringArchivalsUnits.Location = New System.Drawing.Point(667, 289)
        Me.lblEngineeringArchivalsUnits.Name = "lblEngineeringArchivalsUnits"
        Me.lblEngineeringArchivalsUnits.Size = New System.Drawing.Size(68, 23)
        Me.lblEngineeringArchivalsUnits.TabIndex = 65
        Me.lblEngineeringArchivalsUnits.Text = "TB"
        Me.lblEngineeringArchivalsUnits.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDocumentArchivalsTB
        '
        Me.lblDocumentArchivalsTB.BackColor = System.Drawing.Color.Transparent
        Me.lblDocumentArchivalsTB.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDocumentArchivalsTB.ForeColor = System.Drawing.Color.White
        Me.lblDocumentArchivalsTB.Location = New System.Drawing.Point(588, 266)
        Me.lblDocumentArchivalsTB.Name = "lblDocumentArchivalsTB"
        Me.lblDocumentArchivalsTB.Size = New System.Drawing.Size(72, 27)
        Me.lblDocumentArchivalsTB.TabIndex = 50
        Me.lblDocumentArchivalsTB.Text = "0"
        Me.lblDocumentArchivalsTB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMixedEnterpriseDataUnits
        '
        Me.lblMixedEnterpriseDataUnits.BackColor = System.Drawing.Color.Transparent
        Me.lblMixedEnterpriseDataUnits.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMixedEnterpriseDataUnits.ForeColor = System.Drawing.Color.White
        Me.lblMixedEnterpriseDataUnits.Location = New System.Drawing.Point(513, 289)
        Me.lblMixedEnterpriseDataUnits.Name = "lblMixedEnterpriseDataUnits"
        Me.lblMixedEnterpriseDataUnits.Size = New System.Drawing.Size(68, 23)
        Me.lblMixedEnterpriseDataUnits.TabIndex = 63
        Me.lblMixedEnterpriseDataUnits.Text = "TB"
        Me.lblMixedEnterpriseDataUnits.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblEmailPSTsUnits
        '
        Me.lblEmailPSTsUnits.BackColor = System.Drawing.Color.Transparent
        Me.lblEmailPSTsUnits.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmailPSTsUnits.ForeColor = System.Drawing.Color.White
        Me.lblEmailPSTsUnits.Location = New System.Drawing.Point(435, 289)
        Me.lblEmailPSTsUnits.Name = "lblEmailPSTsUnits"
        Me.lblEmailPSTsUnits.Size = New System.Drawing.Size(68, 23)
        Me.lblEmailPSTsUnits.TabIndex = 62
        Me.lblEmailPSTsUnits.Text = "TB"
        Me.lblEmailPSTsUnits.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCIFSSharesUnits
        '
        Me.lblCIFSSharesUnits.BackColor = System.Drawing.Color.Transparent
        Me.lblCIFSSharesUnits.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCIFSSharesUnits.ForeColor = System.Drawing.Color.White
        Me.lblCIFSSharesUnits.Location = New System.Drawing.Point(358, 289)
        Me.lblCIFSSharesUnits.Name = "lblCIFSSharesUnits"
        Me.lblCIFSSharesUnits.Size = New System.Drawing.Size(68, 23)
        Me.lblCIFSSharesUnits.TabIndex = 61
        Me.lblCIFSSharesUnits.Text = "TB"
        Me.lblCIFSSharesUnits.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHomeDirsUnits
        '
        Me.lblHomeDirsUnits.BackColor = System.Drawing.Color.Transparent
        Me.lblHomeDirsUnits.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHomeDirsUnits.ForeColor = System.Drawing.Color.White
        Me.lblHomeDirsUnits.Location = New System.Drawing.Point(280, 289)
        Me.lblHomeDirsUnits.Name = "lblHomeDirsUnits"
        Me.lblHomeDirsUnits.Size = New System.Drawing.Size(68, 23)
        Me.lblHomeDirsUnits.TabIndex = 60
        Me.lblHomeDirsUnits.Text = "TB"
        Me.lblHomeDirsUnits.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDatabaseUnits
        '
        Me.lblDatabaseUnits.BackColor = System.Drawing.Color.Transparent
        Me.lblDatabaseUnits.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatabaseUnits.ForeColor = System.Drawing.Color.White
        Me.lblDatabaseUnits.Location = New System.Drawing.Point(203, 289)
        Me.lblDatabaseUnits.Name = "lblDatabaseUnits"
        Me.lblDatabaseUnits.Size = New System.Drawing.Size(68, 23)
        Me.lblDatabaseUnits.TabIndex = 59
        Me.lblDatabaseUnits.Text = "TB"
        Me.lblDatabaseUnits.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGeoseismicUnits
        '
        Me.lblGeoseismicUnits.BackColor = System.Drawing.Color.Transparent
        Me.lblGeoseismicUnits.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGeoseismicUnits.ForeColor = System.Drawing.Color.White
        Me.lblGeoseismicUnits.Location = New System.Drawing.Point(125, 289)
        Me.lblGeoseismicUnits.Name = "lblGeoseismicUnits"
        Me.lblGeoseismicUnits.Size = New System.Drawing.Size(68, 23)
        Me.lblGeoseismicUnits.TabIndex = 58
        Me.lblGeoseismicUnits.Text = "TB"
        Me.lblGeoseismicUnits.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblVMwareUnits
        '
        Me.lblVMwareUnits.BackColor = System.Drawing.Color.Transparent
        Me.lblVMwareUnits.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVMwareUnits.ForeColor = System.Drawing.Color.White
        Me.lblVMwareUnits.Location = New System.Drawing.Point(47, 289)
        Me.lblVMwareUnits.Name = "lblVMwareUnits"
        Me.lblVMwareUnits.Size = New System.Drawing.Size(68, 23)
        Me.lblVMwareUnits.TabIndex = 57
        Me.lblVMwareUnits.Text = "TB"
        Me.lblVMwareUnits.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblVMwareTB
        '
        Me.lblVMwareTB.BackColor = System.Drawing.Color.Transparent
        Me.lblVMwareTB.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVMwareTB.ForeColor = System.Drawing.Color.White
        Me.lblVMwareTB.Location = New System.Drawing.Point(46, 266)
        Me.lblVMwareTB.Name = "lblVMwareTB"
        Me.lblVMwareTB.Size = New System.Drawing.Size(72, 27)
        Me.lblVMwareTB.TabIndex = 56
        Me.lblVMwareTB.Text = "0"
        Me.lblVMwareTB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMixedEnterpriseDataTB
        '
        Me.lblMixedEnterpriseDataTB.BackColor = System.Drawing.Color.Transparent
        Me.lblMixedEnterpriseDataTB.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMixedEnterpriseDataTB.ForeColor = System.Drawing.Color.White
        Me.lblMixedEnterpriseDataTB.Location = New System.Drawing.Point(511, 266)
        Me.lblMixedEnterpriseDataTB.Name = "lblMixedEnterpriseDataTB"
        Me.lblMixedEnterpriseDataTB.Size = New System.Drawing.Size(72, 27)
        Me.lblMixedEnterpriseDataTB.TabIndex = 55
        Me.lblMixedEnterpriseDataTB.Text = "0"
        Me.lblMixedEnterpriseDataTB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHomeDirsTB
        '
        Me.lblHomeDirsTB.BackColor = System.Drawing.Color.Transparent
        Me.lblHomeDirsTB.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHomeDirsTB.ForeColor = System.Drawing.Color.White
        Me.lblHomeDirsTB.Location = New System.Drawing.Point(278, 266)
        Me.lblHomeDirsTB.Name = "lblHomeDirsTB"
        Me.lblHomeDirsTB.Size = New System.Drawing.Size(72, 27)
        Me.lblHomeDirsTB.TabIndex = 54
        Me.lblHomeDirsTB.Text = "0"
        Me.lblHomeDirsTB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGeoseismicTB
        '
        Me.lblGeoseismicTB.BackColor = System.Drawing.Color.Transparent
        Me.lblGeoseismicTB.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGeoseismicTB.ForeColor = System.Drawing.Color.White
        Me.lblGeoseismicTB.Location = New System.Drawing.Point(123, 266)
        Me.lblGeoseismicTB.Name = "lblGeoseismicTB"
        Me.lblGeoseismicTB.Size = New System.Drawing.Size(72, 27)
        Me.lblGeoseismicTB.TabIndex = 53
        Me.lblGeoseismicTB.Text = "0"
        Me.lblGeoseismicTB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblEngineeringArchivalsTB
        '
        Me.lblEngineeringArchivalsTB.BackColor = System.Drawing.Color.Transparent
        Me.lblEngineeringArchivalsTB.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEngineeringArchivalsTB.ForeColor = System.Drawing.Color.White
        Me.lblEngineeringArchivalsTB.Location = New System.Drawing.Point(665, 266)
        Me.lblEngineeringArchivalsTB.Name = "lblEngineeringArchivalsTB"
        Me.lblEngineeringArchivalsTB.Size = New System.Drawing.Size(72, 27)
        Me.lblEngineeringArchivalsTB.TabIndex = 52
        Me.lblEngineeringArchivalsTB.Text = "0"
        Me.lblEngineeringArchivalsTB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblEmailPSTsTB
        '
        Me.lblEmailPSTsTB.BackColor = System.Drawing.Color.Transparent
        Me.lblEmailPSTsTB.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmailPSTsTB.ForeColor = System.Drawing.Color.White
        Me.lblEmailPSTsTB.Location = New System.Drawing.Point(433, 266)
        Me.lblEmailPSTsTB.Name = "lblEmailPSTsTB"
        Me.lblEmailPSTsTB.Size = New System.Drawing.Size(72, 27)
        Me.lblEmailPSTsTB.TabIndex = 51
        Me.lblEmailPSTsTB.Text = "0"
        Me.lblEmailPSTsTB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDatabaseTB
        '
        Me.lblDatabaseTB.BackColor = System.Drawing.Color.Transparent
        Me.lblDatabaseTB.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatabaseTB.ForeColor = System.Drawing.Color.White
        Me.lblDatabaseTB.Location = New System.Drawing.Point(201, 266)
        Me.lblDatabaseTB.Name = "lblDatabaseTB"
        Me.lblDatabaseTB.Size = New System.Drawing.Size(72, 27)
        Me.lblDatabaseTB.TabIndex = 49
        Me.lblDatabaseTB.Text = "0"
        Me.lblDatabaseTB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCIFSSharesTB
        '
        Me.lblCIFSSharesTB.BackColor = System.Drawing.Color.Transparent
        Me.lblCIFSSharesTB.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCIFSSharesTB.ForeColor = System.Drawing.Color.White
        Me.lblCIFSSharesTB.Location = New System.Drawing.Point(356, 266)
        Me.lblCIFSSharesTB.Name = "lblCIFSSharesTB"
        Me.lblCIFSSharesTB.Size = New System.Drawing.Size(72, 27)
        Me.lblCIFSSharesTB.TabIndex = 48
        Me.lblCIFSSharesTB.Text = "0"
        Me.lblCIFSSharesTB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gcEngineeringArchivals
        '
        Me.gcEngineeringArchivals.BackColor = System.Drawing.Color.CornflowerBlue
        Me.gcEngineeringArchivals.BackFrame.BackColor = System.Drawing.Color.Black
        Me.gcEngineeringArchivals.BackFrame.BackGradientEndColor = System.Drawing.Color.White
        Me.gcEngineeringArchivals.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.gcEngineeringArchivals.BackFrame.BorderColor = System.Drawing.Color.Gainsboro
        Me.gcEngineeringArchivals.BackFrame.BorderWidth = 2
        Me.gcEngineeringArchivals.BackFrame.FrameColor = System.Drawing.Color.DarkGray
        Me.gcEngineeringArchivals.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.gcEngineeringArchivals.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.gcEngineeringArchivals.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.gcEngineeringArchivals.BackFrame.FrameWidth = 0.0!
        Me.gcEngineeringArchivals.InternalBackgroundPaint = False
        Me.gcEngineeringArchivals.Location = New System.Drawing.Point(670, 71)
        Me.gcEngineeringArchivals.Name = "gcEngineeringArchivals"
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
        NumericIndicator1.IndicatorStyle = Dundas.Gauges.WinControl.NumericIndicatorStyle.Mechanical
        NumericIndicator1.Value = 0
        Me.gcEngineeringArchivals.NumericIndicators.Add(NumericIndicator1)
        Me.gcEngineeringArchivals.Size = New System.Drawing.Size(63, 24)
        Me.gcEngineeringArchivals.TabIndex = 74
        InputValue1.Name = "Default"
        Me.gcEngineeringArchivals.Values.Add(InputValue1)
        '
        'gcDocumentArchivals
        '
        Me.gcDocumentArchivals.BackColor = System.Drawing.Color.CornflowerBlue
        Me.gcDocumentArchivals.BackFrame.BackColor = System.Drawing.Color.Black
        Me.gcDocumentArchivals.BackFrame.BackGradientEndColor = System.Drawing.Color.White
        Me.gcDocumentArchivals.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.gcDocumentArchivals.BackFrame.BorderColor = System.Drawing.Color.Gainsboro
        Me.gcDocumentArchivals.BackFrame.BorderWidth = 2
        Me.gcDocumentArchivals.BackFrame.FrameColor = System.Drawing.Color.DarkGray
        Me.gcDocumentArchivals.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.gcDocumentArchivals.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.gcDocumentArchivals.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.gcDocumentArchivals.BackFrame.FrameWidth = 0.0!
        Me.gcDocumentArchivals.InternalBackgroundPaint = False
        Me.gcDocumentArchivals.Location = New System.Drawing.Point(593, 71)
        Me.gcDocumentArchivals.Name = "gcDocumentArchivals"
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
        NumericIndicator2.Value = 0
        Me.gcDocumentArchivals.NumericIndicators.Add(NumericIndicator2)
        Me.gcDocumentArchivals.Size = New System.Drawing.Size(63, 24)
        Me.gcDocumentArchivals.TabIndex = 73
        InputValue2.Name = "Default"
        Me.gcDocumentArchivals.Values.Add(InputValue2)
        '
        'gcMixedEnterpriseData
        '
        Me.gcMixedEnterpriseData.BackColor = System.Drawing.Color.CornflowerBlue
        Me.gcMixedEnterpriseData.BackFrame.BackColor = System.Drawing.Color.Black
        Me.gcMixedEnterpriseData.BackFrame.BackGradientEndColor = System.Drawing.Color.White
        Me.gcMixedEnterpriseData.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.gcMixedEnterpriseData.BackFrame.BorderColor = System.Drawing.Color.Gainsboro
        Me.gcMixedEnterpriseData.BackFrame.BorderWidth = 2
        Me.gcMixedEnterpriseData.BackFrame.FrameColor = System.Drawing.Color.DarkGray
        Me.gcMixedEnterpriseData.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.gcMixedEnterpriseData.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.gcMixedEnterpriseData.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.gcMixedEnterpriseData.BackFrame.FrameWidth = 0.0!
        Me.gcMixedEnterpriseData.InternalBackgroundPaint = False
        Me.gcMixedEnterpriseData.Location = New System.Drawing.Point(516, 71)
        Me.gcMixedEnterpriseData.Name = "gcMixedEnterpriseData"
        NumericIndicator3.BackColor = System.Drawing.Color.Transparent
        NumericIndicator3.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator3.BorderColor = System.Drawing.Color.Gainsboro
        NumericIndicator3.BorderWidth = 0
        NumericIndicator3.DecimalColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        NumericIndicator3.Decimals = 0
        NumericIndicator3.DigitColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        NumericIndicator3.Digits = 4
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
        NumericIndicator3.Value = 0
        Me.gcMixedEnterpriseData.NumericIndicators.Add(NumericIndicator3)
        Me.gcMixedEnterpriseData.Size = New System.Drawing.Size(63, 24)
        Me.gcMixedEnterpriseData.TabIndex = 72
        InputValue3.Name = "Default"
        Me.gcMixedEnterpriseData.Values.Add(InputValue3)
        '
        'gcEmailPSTs
        '
        Me.gcEmailPSTs.BackColor = System.Drawing.Color.CornflowerBlue
        Me.gcEmailPSTs.BackFrame.BackColor = System.Drawing.Color.Black
        Me.gcEmailPSTs.BackFrame.BackGradientEndColor = System.Drawing.Color.White
        Me.gcEmailPSTs.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.gcEmailPSTs.BackFrame.BorderColor = System.Drawing.Color.Gainsboro
        Me.gcEmailPSTs.BackFrame.BorderWidth = 2
        Me.gcEmailPSTs.BackFrame.FrameColor = System.Drawing.Color.DarkGray
        Me.gcEmailPSTs.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.gcEmailPSTs.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.gcEmailPSTs.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.gcEmailPSTs.BackFrame.FrameWidth = 0.0!
        Me.gcEmailPSTs.InternalBackgroundPaint = False
        Me.gcEmailPSTs.Location = New System.Drawing.Point(438, 71)
        Me.gcEmailPSTs.Name = "gcEmailPSTs"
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
        NumericIndicator4.Value = 0
        Me.gcEmailPSTs.NumericIndicators.Add(NumericIndicator4)
        Me.gcEmailPSTs.Size = New System.Drawing.Size(63, 24)
        Me.gcEmailPSTs.TabIndex = 71
        InputValue4.Name = "Default"
        Me.gcEmailPSTs.Values.Add(InputValue4)
        '
        'gcCIFSShares
        '
        Me.gcCIFSShares.BackColor = System.Drawing.Color.CornflowerBlue
        Me.gcCIFSShares.BackFrame.BackColor = System.Drawing.Color.Black
        Me.gcCIFSShares.BackFrame.BackGradientEndColor = System.Drawing.Color.White
        Me.gcCIFSShares.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.gcCIFSShares.BackFrame.BorderColor = System.Drawing.Color.Gainsboro
        Me.gcCIFSShares.BackFrame.BorderWidth = 2
        Me.gcCIFSShares.BackFrame.FrameColor = System.Drawing.Color.DarkGray
        Me.gcCIFSShares.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.gcCIFSShares.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.gcCIFSShares.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.gcCIFSShares.BackFrame.FrameWidth = 0.0!
        Me.gcCIFSShares.InternalBackgroundPaint = False
        Me.gcCIFSShares.Location = New System.Drawing.Point(361, 71)
        Me.gcCIFSShares.Name = "gcCIFSShares"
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
        NumericIndicator5.Value = 0
        Me.gcCIFSShares.NumericIndicators.Add(NumericIndicator5)
        Me.gcCIFSShares.Size = New System.Drawing.Size(63, 24)
        Me.gcCIFSShares.TabIndex = 70
        InputValue5.Name = "Default"
        Me.gcCIFSShares.Values.Add(InputValue5)
        '
        'gcHomeDirs
        '
        Me.gcHomeDirs.BackColor = System.Drawing.Color.CornflowerBlue
        Me.gcHomeDirs.BackFrame.BackColor = System.Drawing.Color.Black
        Me.gcHomeDirs.BackFrame.BackGradientEndColor = System.Drawing.Color.White
        Me.gcHomeDirs.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.gcHomeDirs.BackFrame.BorderColor = System.Drawing.Color.Gainsboro
        Me.gcHomeDirs.BackFrame.BorderWidth = 2
        Me.gcHomeDirs.BackFrame.FrameColor = System.Drawing.Color.DarkGray
        Me.gcHomeDirs.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.gcHomeDirs.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.gcHomeDirs.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.gcHomeDirs.BackFrame.FrameWidth = 0.0!
        Me.gcHomeDirs.InternalBackgroundPaint = False
        Me.gcHomeDirs.Location = New System.Drawing.Point(283, 71)
        Me.gcHomeDirs.Name = "gcHomeDirs"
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
        NumericIndicator6.Value = 0
        Me.gcHomeDirs.NumericIndicators.Add(NumericIndicator6)
        Me.gcHomeDirs.Size = New System.Drawing.Size(63, 24)
        Me.gcHomeDirs.TabIndex = 69
        InputValue6.Name = "Default"
        Me.gcHomeDirs.Values.Add(InputValue6)
        '
        'gcDatabase
        '
        Me.gcDatabase.BackColor = System.Drawing.Color.CornflowerBlue
        Me.gcDatabase.BackFrame.BackColor = System.Drawing.Color.Black
        Me.gcDatabase.BackFrame.BackGradientEndColor = System.Drawing.Color.White
        Me.gcDatabase.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.gcDatabase.BackFrame.BorderColor = System.Drawing.Color.Gainsboro
        Me.gcDatabase.BackFrame.BorderWidth = 2
        Me.gcDatabase.BackFrame.FrameColor = System.Drawing.Color.DarkGray
        Me.gcDatabase.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.gcDatabase.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.gcDatabase.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.gcDatabase.BackFrame.FrameWidth = 0.0!
        Me.gcDatabase.InternalBackgroundPaint = False
        Me.gcDatabase.Location = New System.Drawing.Point(206, 71)
        Me.gcDatabase.Name = "gcDatabase"
        NumericIndicator7.BackColor = System.Drawing.Color.Transparent
        NumericIndicator7.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator7.BorderColor = System.Drawing.Color.Gainsboro
        NumericIndicator7.BorderWidth = 0
        NumericIndicator7.DecimalColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        NumericIndicator7.Decimals = 0
        NumericIndicator7.DigitColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        NumericIndicator7.Digits = 4
        NumericIndicator7.IndicatorStyle = Dundas.Gauges.WinControl.NumericIndicatorStyle.Mechanical
        NumericIndicator7.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        NumericIndicator7.Location.X = 0.0!
        NumericIndicator7.Location.Y = 0.0!
        NumericIndicator7.Name = "Indicator1"
        NumericIndicator7.Parent = ""
        NumericIndicator7.ShowDecimalPoint = True
        NumericIndicator7.ShowLeadingZeros = False
        NumericIndicator7.Size.Height = 99.0!
        NumericIndicator7.Size.Width = 99.0!
        NumericIndicator7.Value = 0
        Me.gcDatabase.NumericIndicators.Add(NumericIndicator7)
        Me.gcDatabase.Size = New System.Drawing.Size(63, 24)
        Me.gcDatabase.TabIndex = 68
        InputValue7.Name = "Default"
        Me.gcDatabase.Values.Add(InputValue7)
        '
        'gcGeoseismic
        '
        Me.gcGeoseismic.BackColor = System.Drawing.Color.CornflowerBlue
        Me.gcGeoseismic.BackFrame.BackColor = System.Drawing.Color.Black
        Me.gcGeoseismic.BackFrame.BackGradientEndColor = System.Drawing.Color.White
        Me.gcGeoseismic.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.gcGeoseismic.BackFrame.BorderColor = System.Drawing.Color.Gainsboro
        Me.gcGeoseismic.BackFrame.BorderWidth = 2
        Me.gcGeoseismic.BackFrame.FrameColor = System.Drawing.Color.DarkGray
        Me.gcGeoseismic.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.gcGeoseismic.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.gcGeoseismic.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.gcGeoseismic.BackFrame.FrameWidth = 0.0!
        Me.gcGeoseismic.InternalBackgroundPaint = False
        Me.gcGeoseismic.Location = New System.Drawing.Point(128, 71)
        Me.gcGeoseismic.Name = "gcGeoseismic"
        NumericIndicator8.BackColor = System.Drawing.Color.Transparent
        NumericIndicator8.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator8.BorderColor = System.Drawing.Color.Gainsboro
        NumericIndicator8.BorderWidth = 0
        NumericIndicator8.DecimalColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        NumericIndicator8.Decimals = 0
        NumericIndicator8.DigitColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        NumericIndicator8.Digits = 4
        NumericIndicator8.IndicatorStyle = Dundas.Gauges.WinControl.NumericIndicatorStyle.Mechanical
        NumericIndicator8.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        NumericIndicator8.Location.X = 0.0!
        NumericIndicator8.Location.Y = 0.0!
        NumericIndicator8.Name = "Indicator1"
        NumericIndicator8.Parent = ""
        NumericIndicator8.ShowDecimalPoint = True
        NumericIndicator8.ShowLeadingZeros = False
        NumericIndicator8.Size.Height = 99.0!
        NumericIndicator8.Size.Width = 99.0!
        NumericIndicator8.Value = 0
        Me.gcGeoseismic.NumericIndicators.Add(NumericIndicator8)
        Me.gcGeoseismic.Size = New System.Drawing.Size(63, 24)
        Me.gcGeoseismic.TabIndex = 67
        InputValue8.Name = "Default"
        Me.gcGeoseismic.Values.Add(InputValue8)
        '
        'gcVMware
        '
        Me.gcVMware.BackColor = System.Drawing.Color.CornflowerBlue
        Me.gcVMware.BackFrame.BackColor = System.Drawing.Color.Black
        Me.gcVMware.BackFrame.BackGradientEndColor = System.Drawing.Color.White
        Me.gcVMware.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.gcVMware.BackFrame.BorderColor = System.Drawing.Color.Gainsboro
        Me.gcVMware.BackFrame.BorderWidth = 2
        Me.gcVMware.BackFrame.FrameColor = System.Drawing.Color.DarkGray
        Me.gcVMware.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.gcVMware.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.gcVMware.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.gcVMware.BackFrame.FrameWidth = 0.0!
        Me.gcVMware.InternalBackgroundPaint = False
        Me.gcVMware.Location = New System.Drawing.Point(51, 71)
        Me.gcVMware.Name = "gcVMware"
        NumericIndicator9.BackColor = System.Drawing.Color.Transparent
        NumericIndicator9.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        NumericIndicator9.BorderColor = System.Drawing.Color.Gainsboro
        NumericIndicator9.BorderWidth = 0
        NumericIndicator9.DecimalColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        NumericIndicator9.Decimals = 0
        NumericIndicator9.DigitColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        NumericIndicator9.Digits = 4
        NumericIndicator9.IndicatorStyle = Dundas.Gauges.WinControl.NumericIndicatorStyle.Mechanical
        NumericIndicator9.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        NumericIndicator9.Location.X = 0.0!
        NumericIndicator9.Location.Y = 0.0!
        NumericIndicator9.Name = "Indicator1"
        NumericIndicator9.Parent = ""
        NumericIndicator9.ShowDecimalPoint = True
        NumericIndicator9.ShowLeadingZeros = False
        NumericIndicator9.Size.Height = 99.0!
        NumericIndicator9.Size.Width = 99.0!
        NumericIndicator9.Value = 0
        Me.gcVMware.NumericIndicators.Add(NumericIndicator9)
        Me.gcVMware.Size = New System.Drawing.Size(63, 24)
        Me.gcVMware.TabIndex = 66
        InputValue9.Name = "Default"
        Me.gcVMware.Values.Add(InputValue9)
        '
        'lblCIFSSharesHeader
        '
        Me.lblCIFSSharesHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCIFSSharesHeader.ForeColor = System.Drawing.Color.White
        Me.lblCIFSSharesHeader.Location = New System.Drawing.Point(361, 22)
        Me.lblCIFSSharesHeader.Name = "lblCIFSSharesHeader"
        Me.lblCIFSSharesHeader.Size = New System.Drawing.Size(63, 46)
        Me.lblCIFSSharesHeader.TabIndex = 2
        Me.lblCIFSSharesHeader.Text = "CIFS Shares"
        Me.lblCIFSSharesHeader.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblDocumentArchivalsHeader
        '
        Me.lblDocumentArchivalsHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDocumentArchivalsHeader.ForeColor = System.Drawing.Color.White
        Me.lblDocumentArchivalsHeader.Location = New System.Drawing.Point(588, 22)
        Me.lblDocumentArchivalsHeader.Name = "lblDocumentArchivalsHeader"
        Me.lblDocumentArchivalsHeader.Size = New System.Drawing.Size(73, 46)
        Me.lblDocumentArchivalsHeader.TabIndex = 6
        Me.lblDocumentArchivalsHeader.Text = "Document" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Archivals"
        Me.lblDocumentArchivalsHeader.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'chartPrimaryArchivalData
        '
        Me.chartPrimaryArchivalData.BackColor = System.Drawing.Color.Transparent
        Me.chartPrimaryArchivalData.BackGradientEndColor = System.Drawing.Color.Transparent
        Me.chartPrimaryArchivalData.BorderLineColor = System.Drawing.Color.Transparent
        Me.chartPrimaryArchivalData.BorderSkin.FrameBackColor = System.Drawing.Color.Transparent
        Me.chartPrimaryArchivalData.BorderSkin.FrameBorderColor = System.Drawing.Color.Transparent
        ChartArea8.Area3DStyle.Light = Dundas.Charting.WinControl.LightStyle.Realistic
        ChartArea8.AxisX.LabelStyle.Enabled = False
        ChartArea8.AxisX.LabelStyle.FontColor = System.Drawing.Color.White
        ChartArea8.AxisX.LabelStyle.Interval = 0
        ChartArea8.AxisX.LabelStyle.IntervalOffset = 0
        ChartArea8.AxisX.LabelStyle.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea8.AxisX.LabelStyle.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea8.AxisX.LineColor = System.Drawing.Color.White
        ChartArea8.AxisX.MajorGrid.Enabled = False
        ChartArea8.AxisX.MajorGrid.Interval = 0
        ChartArea8.AxisX.MajorGrid.IntervalOffset = 0
        ChartArea8.AxisX.MajorGrid.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea8.AxisX.MajorGrid.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea8.AxisX.MajorGrid.LineColor = System.Drawing.Color.White
        ChartArea8.AxisX.MajorTickMark.Interval = 0
        ChartArea8.AxisX.MajorTickMark.IntervalOffset = 0
        ChartArea8.AxisX.MajorTickMark.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea8.AxisX.MajorTickMark.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea8.AxisX.MajorTickMark.LineColor = System.Drawing.Color.White
        ChartArea8.AxisX.MajorTickMark.Style = Dundas.Charting.WinControl.TickMarkStyle.None
        ChartArea8.AxisX.Margin = False
        ChartArea8.AxisX.MinorGrid.LineColor = System.Drawing.Color.White
        ChartArea8.AxisX.TitleAlignment = System.Drawing.StringAlignment.Near
        ChartArea8.AxisX.TitleColor = System.Drawing.Color.White
        ChartArea8.AxisX2.LabelStyle.Interval = 0
        ChartArea8.AxisX2.LabelStyle.IntervalOffset = 0
        ChartArea8.AxisX2.LabelStyle.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea8.AxisX2.LabelStyle.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea8.AxisX2.MajorGrid.Interval = 0
        ChartArea8.AxisX2.MajorGrid.IntervalOffset = 0
        ChartArea8.AxisX2.MajorGrid.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea8.AxisX2.MajorGrid.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea8.AxisX2.MajorGrid.LineColor = System.Drawing.Color.White
        ChartArea8.AxisX2.MajorTickMark.Interval = 0
        ChartArea8.AxisX2.MajorTickMark.IntervalOffset = 0
        ChartArea8.AxisX2.MajorTickMark.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea8.AxisX2.MajorTickMark.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea8.AxisX2.MajorTickMark.LineColor = System.Drawing.Color.White
        ChartArea8.AxisX2.MinorGrid.LineColor = System.Drawing.Color.White
        ChartArea8.AxisX2.TitleColor = System.Drawing.Color.White
        ChartArea8.AxisY.LabelStyle.FontColor = System.Drawing.Color.White
        ChartArea8.AxisY.LabelStyle.Interval = 0
        ChartArea8.AxisY.LabelStyle.IntervalOffset = 0
        ChartArea8.AxisY.LabelStyle.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea8.AxisY.LabelStyle.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea8.AxisY.LineColor = System.Drawing.Color.White
        ChartArea8.AxisY.MajorGrid.Interval = 0
        ChartArea8.AxisY.MajorGrid.IntervalOffset = 0
        ChartArea8.AxisY.MajorGrid.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea8.AxisY.MajorGrid.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea8.AxisY.MajorGrid.LineColor = System.Drawing.Color.White
        ChartArea8.AxisY.MajorTickMark.Interval = 0
        ChartArea8.AxisY.MajorTickMark.IntervalOffset = 0
        ChartArea8.AxisY.MajorTickMark.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea8.AxisY.MajorTickMark.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea8.AxisY.MajorTickMark.LineColor = System.Drawing.Color.White
        ChartArea8.AxisY.Maximum = 100
        ChartArea8.AxisY.MinorGrid.LineColor = System.Drawing.Color.White
        ChartArea8.AxisY.TitleColor = System.Drawing.Color.White
        ChartArea8.AxisY2.LabelStyle.Interval = 0
        ChartArea8.AxisY2.LabelStyle.IntervalOffset = 0
        ChartArea8.AxisY2.LabelStyle.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea8.AxisY2.LabelStyle.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea8.AxisY2.MajorGrid.Interval = 0
        ChartArea8.AxisY2.MajorGrid.IntervalOffset = 0
        ChartArea8.AxisY2.MajorGrid.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea8.AxisY2.MajorGrid.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea8.AxisY2.MajorGrid.LineColor = System.Drawing.Color.White
        ChartArea8.AxisY2.MajorTickMark.Interval = 0
        ChartArea8.AxisY2.MajorTickMark.IntervalOffset = 0
        ChartArea8.AxisY2.MajorTickMark.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea8.AxisY2.MajorTickMark.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea8.AxisY2.MajorTickMark.LineColor = System.Drawing.Color.White
        ChartArea8.AxisY2.MinorGrid.LineColor = System.Drawing.Color.White
        ChartArea8.AxisY2.TitleColor = System.Drawing.Color.White
        ChartArea8.BackColor = System.Drawing.Color.Transparent
        ChartArea8.BackGradientEndColor = System.Drawing.Color.Transparent
        ChartArea8.BorderColor = System.Drawing.Color.Transparent
        ChartArea8.Name = "Default"
        Me.chartPrimaryArchivalData.ChartAreas.Add(ChartArea8)
        Legend8.Alignment = System.Drawing.StringAlignment.Center
        Legend8.BackImageMode = Dundas.Charting.WinControl.ChartImageWrapMode.Unscaled
        Legend8.Docking = Dundas.Charting.WinControl.LegendDocking.Bottom
        Legend8.Enabled = False
        Legend8.HeaderSeparatorColor = System.Drawing.Color.Transparent
        Legend8.Name = "Default"
        Me.chartPrimaryArchivalData.Legends.Add(Legend8)
        Me.chartPrimaryArchivalData.Location = New System.Drawing.Point(-30, 81)
        Me.chartPrimaryArchivalData.Name = "chartPrimaryArchivalData"
        Me.chartPrimaryArchivalData.Palette = Dundas.Charting.WinControl.ChartColorPalette.None
        Me.chartPrimaryArchivalData.PaletteCustomColors = New System.Drawing.Color() {System.Drawing.Color.CornflowerBlue, System.Drawing.Color.DarkGray}
        Series11.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Series11.ChartType = "StackedColumn"
        Series11.CustomAttributes = "DrawingStyle=Cylinder"
        Series11.FontColor = System.Drawing.Color.White
        Series11.Name = "Series1"
        DataPoint81.BorderColor = System.Drawing.Color.White
        DataPoint82.BorderColor = System.Drawing.Color.White
        DataPoint83.BorderColor = System.Drawing.Color.White
        DataPoint84.BorderColor = System.Drawing.Color.White
        DataPoint85.BorderColor = System.Drawing.Color.White
        DataPoint86.BorderColor = System.Drawing.Color.White
        DataPoint87.BorderColor = System.Drawing.Color.White
        DataPoint88.BorderColor = System.Drawing.Color.White
        DataPoint89.BorderColor = System.Drawing.Color.White
        Series11.Points.Add(DataPoint81)
        Series11.Points.Add(DataPoint82)
        Series11.Points.Add(DataPoint83)
        Series11.Points.Add(DataPoint84)
        Series11.Points.Add(DataPoint85)
        Series11.Points.Add(DataPoint86)
        Series11.Points.Add(DataPoint87)
        Series11.Points.Add(DataPoint88)
        Series11.Points.Add(DataPoint89)
        Series11.ShadowOffset = 1
        Series11.ShowLabelAsValue = True
        Series12.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Series12.ChartType = "StackedColumn"
        Series12.CustomAttributes = "DrawingStyle=Cylinder"
        Series12.FontColor = System.Drawing.Color.White
        Series12.Name = "Series2"
        DataPoint90.BorderColor = System.Drawing.Color.White
        DataPoint91.BorderColor = System.Drawing.Color.White
        DataPoint92.BorderColor = System.Drawing.Color.White
        DataPoint93.BorderColor = System.Drawing.Color.White
        DataPoint94.BorderColor = System.Drawing.Color.White
        DataPoint95.BorderColor = System.Drawing.Color.White
        DataPoint96.BorderColor = System.Drawing.Color.White
        DataPoint97.BorderColor = System.Drawing.Color.White
        DataPoint98.BorderColor = System.Drawing.Color.White
        Series12.Points.Add(DataPoint90)
        Series12.Points.Add(DataPoint91)
        Series12.Points.Add(DataPoint92)
        Series12.Points.Add(DataPoint93)
        Series12.Points.Add(DataPoint94)
        Series12.Points.Add(DataPoint95)
        Series12.Points.Add(DataPoint96)
        Series12.Points.Add(DataPoint97)
        Series12.Points.Add(DataPoint98)
        Series12.ShadowOffset = 1
        Series12.ShowLabelAsValue = True
        Me.chartPrimaryArchivalData.Series.Add(Series11)
        Me.chartPrimaryArchivalData.Series.Add(Series12)
        Me.chartPrimaryArchivalData.Size = New System.Drawing.Size(787, 192)
        Me.chartPrimaryArchivalData.TabIndex = 38
        Me.chartPrimaryArchivalData.Text = "Chart1"
        '
        'lblDatabaseHeader
        '
        Me.lblDatabaseHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatabaseHeader.ForeColor = System.Drawing.Color.White
        Me.lblDatabaseHeader.Location = New System.Drawing.Point(201, 22)
        Me.lblDatabaseHeader.Name = "lblDatabaseHeader"
        Me.lblDatabaseHeader.Size = New System.Drawing.Size(73, 46)
        Me.lblDatabaseHeader.TabIndex = 3
        Me.lblDatabaseHeader.Text = "Database"
        Me.lblDatabaseHeader.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblEmailPSTsHeader
        '
        Me.lblEmailPSTsHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmailPSTsHeader.ForeColor = System.Drawing.Color.White
        Me.lblEmailPSTsHeader.Location = New System.Drawing.Point(438, 22)
        Me.lblEmailPSTsHeader.Name = "lblEmailPSTsHeader"
        Me.lblEmailPSTsHeader.Size = New System.Drawing.Size(63, 46)
        Me.lblEmailPSTsHeader.TabIndex = 7
        Me.lblEmailPSTsHeader.Text = "Email PSTs"
        Me.lblEmailPSTsHeader.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblEngineeringArchivalsHeader
        '
        Me.lblEngineeringArchivalsHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEngineeringArchivalsHeader.ForeColor = System.Drawing.Color.White
        Me.lblEngineeringArchivalsHeader.Location = New System.Drawing.Point(661, 22)
        Me.lblEngineeringArchivalsHeader.Name = "lblEngineeringArchivalsHeader"
        Me.lblEngineeringArchivalsHeader.Size = New System.Drawing.Size(85, 46)
        Me.lblEngineeringArchivalsHeader.TabIndex = 9
        Me.lblEngineeringArchivalsHeader.Text = "Engineering" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Archivals"
        Me.lblEngineeringArchivalsHeader.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblGeoseismicHeader
        '
        Me.lblGeoseismicHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGeoseismicHeader.ForeColor = System.Drawing.Color.White
        Me.lblGeoseismicHeader.Location = New System.Drawing.Point(128, 22)
        Me.lblGeoseismicHeader.Name = "lblGeoseismicHeader"
        Me.lblGeoseismicHeader.Size = New System.Drawing.Size(63, 46)
        Me.lblGeoseismicHeader.TabIndex = 17
        Me.lblGeoseismicHeader.Text = "Geo-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "seismic"
        Me.lblGeoseismicHeader.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblHomeDirsHeader
        '
        Me.lblHomeDirsHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHomeDirsHeader.ForeColor = System.Drawing.Color.White
        Me.lblHomeDirsHeader.Location = New System.Drawing.Point(283, 22)
        Me.lblHomeDirsHeader.Name = "lblHomeDirsHeader"
        Me.lblHomeDirsHeader.Size = New System.Drawing.Size(63, 46)
        Me.lblHomeDirsHeader.TabIndex = 18
        Me.lblHomeDirsHeader.Text = "Home Dirs"
        Me.lblHomeDirsHeader.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblMixedEnterpriseDataHeader
        '
        Me.lblMixedEnterpriseDataHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMixedEnterpriseDataHeader.ForeColor = System.Drawing.Color.White
        Me.lblMixedEnterpriseDataHeader.Location = New System.Drawing.Point(511, 8)
        Me.lblMixedEnterpriseDataHeader.Name = "lblMixedEnterpriseDataHeader"
        Me.lblMixedEnterpriseDataHeader.Size = New System.Drawing.Size(73, 60)
        Me.lblMixedEnterpriseDataHeader.TabIndex = 21
        Me.lblMixedEnterpriseDataHeader.Text = "Mixed" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Enterprise" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Data"
        Me.lblMixedEnterpriseDataHeader.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblVMwareHeader
        '
        Me.lblVMwareHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVMwareHeader.ForeColor = System.Drawing.Color.White
        Me.lblVMwareHeader.Location = New System.Drawing.Point(51, 22)
        Me.lblVMwareHeader.Name = "lblVMwareHeader"
        Me.lblVMwareHeader.Size = New System.Drawing.Size(63, 46)
        Me.lblVMwareHeader.TabIndex = 22
        Me.lblVMwareHeader.Text = "VMware"
        Me.lblVMwareHeader.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TabPageAdv2
        '
        Me.TabPageAdv2.BackColor = System.Drawing.Color.SteelBlue
        Me.TabPageAdv2.Location = New System.Drawing.Point(1, 28)
        Me.TabPageAdv2.Name = "TabPageAdv2"
        Me.TabPageAdv2.Size = New System.Drawing.Size(779, 565)
        Me.TabPageAdv2.TabFont = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPageAdv2.TabIndex = 1
        Me.TabPageAdv2.Text = "Backup Data"
        Me.TabPageAdv2.ThemesEnabled = False
        '
        'ButtonBar1
        '
        Me.ButtonBar1.ButtonBarPosition = ICreate.Controls.Bars.ButtonBarPosition.Top
        Me.ButtonBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ButtonBar1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonBar1.Location = New System.Drawing.Point(0, 595)
        Me.ButtonBar1.MenuPosition = ICreate.Controls.Bars.Position.Top
        Me.ButtonBar1.Name = "ButtonBar1"
        Me.ButtonBar1.NumberOfDesignTimeItems = 1
        Me.ButtonBar1.Size = New System.Drawing.Size(782, 37)
        Me.ButtonBar1.TabIndex = 44
        Me.ButtonBar1.TabStop = False
        Me.ButtonBar1.Text = "ButtonBar1"
        '
        'bbCancel
        '
        Me.bbCancel.Image = CType(resources.GetObject("bbCancel.Image"), System.Drawing.Image)
        Me.bbCancel.Index = 0
        Me.bbCancel.MenuText = "Cancel"
        Me.bbCancel.Name = "bbCancel"
        Me.bbCancel.Parent = Me.ButtonBar1
        Me.bbCancel.Tag = Nothing
        Me.bbCancel.Text = "Close"
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(730, 393)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(68, 43)
        Me.Label28.TabIndex = 56
        Me.Label28.Text = "70%"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(648, 393)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(68, 43)
        Me.Label29.TabIndex = 55
        Me.Label29.Text = "70%"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(566, 393)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(68, 43)
        Me.Label30.TabIndex = 54
        Me.Label30.Text = "70%"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(483, 393)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(68, 43)
        Me.Label31.TabIndex = 53
        Me.Label31.Text = "70%"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(401, 393)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(68, 43)
        Me.Label32.TabIndex = 52
        Me.Label32.Text = "70%"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(318, 393)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(68, 43)
        Me.Label33.TabIndex = 51
        Me.Label33.Text = "70%"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(236, 393)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(68, 43)
        Me.Label34.TabIndex = 50
        Me.Label34.Text = "70%"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(154, 393)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(68, 43)
        Me.Label35.TabIndex = 49
        Me.Label35.Text = "70%"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(71, 393)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(68, 43)
        Me.Label36.TabIndex = 48
        Me.Label36.Text = "70%"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(730, 93)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(68, 43)
        Me.Label37.TabIndex = 47
        Me.Label37.Text = "25%"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(648, 93)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(68, 43)
        Me.Label38.TabIndex = 46
        Me.Label38.Text = "25%"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(566, 93)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(68, 43)
        Me.Label39.TabIndex = 45
        Me.Label39.Text = "30%"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(483, 93)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(68, 43)
        Me.Label40.TabIndex = 44
        Me.Label40.Text = "30%"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(401, 93)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(68, 43)
        Me.Label41.TabIndex = 43
        Me.Label41.Text = "35%"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(318, 93)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(68, 43)
        Me.Label42.TabIndex = 42
        Me.Label42.Text = "35%"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(236, 93)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(68, 43)
        Me.Label43.TabIndex = 41
        Me.Label43.Text = "55%"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(154, 93)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(68, 43)
        Me.Label44.TabIndex = 40
        Me.Label44.Text = "55%"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(71, 93)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(68, 43)
        Me.Label45.TabIndex = 39
        Me.Label45.Text = "70%"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IntegerTextBox1
        '
        Me.IntegerTextBox1.IntegerValue = CType(1, Long)
        Me.IntegerTextBox1.Location = New System.Drawing.Point(730, 70)
        Me.IntegerTextBox1.MaxValue = CType(10000, Long)
        Me.IntegerTextBox1.MinValue = CType(0, Long)
        Me.IntegerTextBox1.Name = "IntegerTextBox1"
        Me.IntegerTextBox1.NegativeInputPendingOnSelectAll = False
        Me.IntegerTextBox1.NullString = "0"
        Me.IntegerTextBox1.OverflowIndicatorToolTipText = Nothing
        Me.IntegerTextBox1.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.IntegerTextBox1.Size = New System.Drawing.Size(68, 22)
        Me.IntegerTextBox1.TabIndex = 37
        Me.IntegerTextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'IntegerTextBox2
        '
        Me.IntegerTextBox2.IntegerValue = CType(1, Long)
        Me.IntegerTextBox2.Location = New System.Drawing.Point(648, 70)
        Me.IntegerTextBox2.MaxValue = CType(10000, Long)
        Me.IntegerTextBox2.MinValue = CType(0, Long)
        Me.IntegerTextBox2.Name = "IntegerTextBox2"
        Me.IntegerTextBox2.NegativeInputPendingOnSelectAll = False
        Me.IntegerTextBox2.NullString = "0"
        Me.IntegerTextBox2.OverflowIndicatorToolTipText = Nothing
        Me.IntegerTextBox2.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.IntegerTextBox2.Size = New System.Drawing.Size(68, 22)
        Me.IntegerTextBox2.TabIndex = 36
        Me.IntegerTextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'IntegerTextBox3
        '
        Me.IntegerTextBox3.IntegerValue = CType(1, Long)
        Me.IntegerTextBox3.Location = New System.Drawing.Point(566, 70)
        Me.IntegerTextBox3.MaxValue = CType(10000, Long)
        Me.IntegerTextBox3.MinValue = CType(0, Long)
        Me.IntegerTextBox3.Name = "IntegerTextBox3"
        Me.IntegerTextBox3.NegativeInputPendingOnSelectAll = False
        Me.IntegerTextBox3.NullString = "0"
        Me.IntegerTextBox3.OverflowIndicatorToolTipText = Nothing
        Me.IntegerTextBox3.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.IntegerTextBox3.Size = New System.Drawing.Size(68, 22)
        Me.IntegerTextBox3.TabIndex = 35
        Me.IntegerTextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'IntegerTextBox4
        '
        Me.IntegerTextBox4.IntegerValue = CType(1, Long)
        Me.IntegerTextBox4.Location = New System.Drawing.Point(483, 70)
        Me.IntegerTextBox4.MaxValue = CType(10000, Long)
        Me.IntegerTextBox4.MinValue = CType(0, Long)
        Me.IntegerTextBox4.Name = "IntegerTextBox4"
        Me.IntegerTextBox4.NegativeInputPendingOnSelectAll = False
        Me.IntegerTextBox4.NullString = "0"
        Me.IntegerTextBox4.OverflowIndicatorToolTipText = Nothing
        Me.IntegerTextBox4.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.IntegerTextBox4.Size = New System.Drawing.Size(68, 22)
        Me.IntegerTextBox4.TabIndex = 34
        Me.IntegerTextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'IntegerTextBox5
        '
        Me.IntegerTextBox5.IntegerValue = CType(1, Long)
        Me.IntegerTextBox5.Location = New System.Drawing.Point(395, 70)
        Me.IntegerTextBox5.MaxValue = CType(10000, Long)
        Me.IntegerTextBox5.MinValue = CType(0, Long)
        Me.IntegerTextBox5.Name = "IntegerTextBox5"
        Me.IntegerTextBox5.NegativeInputPendingOnSelectAll = False
        Me.IntegerTextBox5.NullString = "0"
        Me.IntegerTextBox5.OverflowIndicatorToolTipText = Nothing
        Me.IntegerTextBox5.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.IntegerTextBox5.Size = New System.Drawing.Size(68, 22)
        Me.IntegerTextBox5.TabIndex = 33
        Me.IntegerTextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'IntegerTextBox7
        '
        Me.IntegerTextBox7.IntegerValue = CType(1, Long)
        Me.IntegerTextBox7.Location = New System.Drawing.Point(318, 70)
        Me.IntegerTextBox7.MaxValue = CType(10000, Long)
        Me.IntegerTextBox7.MinValue = CType(0, Long)
        Me.IntegerTextBox7.Name = "IntegerTextBox7"
        Me.IntegerTextBox7.NegativeInputPendingOnSelectAll = False
        Me.IntegerTextBox7.NullString = "0"
        Me.IntegerTextBox7.OverflowIndicatorToolTipText = Nothing
        Me.IntegerTextBox7.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.IntegerTextBox7.Size = New System.Drawing.Size(68, 22)
        Me.IntegerTextBox7.TabIndex = 32
        Me.IntegerTextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'IntegerTextBox8
        '
        Me.IntegerTextBox8.IntegerValue = CType(1, Long)
        Me.IntegerTextBox8.Location = New System.Drawing.Point(236, 70)
        Me.IntegerTextBox8.MaxValue = CType(10000, Long)
        Me.IntegerTextBox8.MinValue = CType(0, Long)
        Me.IntegerTextBox8.Name = "IntegerTextBox8"
        Me.IntegerTextBox8.NegativeInputPendingOnSelectAll = False
        Me.IntegerTextBox8.NullString = "0"
        Me.IntegerTextBox8.OverflowIndicatorToolTipText = Nothing
        Me.IntegerTextBox8.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.IntegerTextBox8.Size = New System.Drawing.Size(68, 22)
        Me.IntegerTextBox8.TabIndex = 31
        Me.IntegerTextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'IntegerTextBox9
        '
        Me.IntegerTextBox9.IntegerValue = CType(1, Long)
        Me.IntegerTextBox9.Location = New System.Drawing.Point(154, 75)
        Me.IntegerTextBox9.MaxValue = CType(10000, Long)
        Me.IntegerTextBox9.MinValue = CType(0, Long)
        Me.IntegerTextBox9.Name = "IntegerTextBox9"
        Me.IntegerTextBox9.NegativeInputPendingOnSelectAll = False
        Me.IntegerTextBox9.NullString = "0"
        Me.IntegerTextBox9.OverflowIndicatorToolTipText = Nothing
        Me.IntegerTextBox9.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.IntegerTextBox9.Size = New System.Drawing.Size(68, 22)
        Me.IntegerTextBox9.TabIndex = 30
        Me.IntegerTextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'IntegerTextBox10
        '
        Me.IntegerTextBox10.IntegerValue = CType(1, Long)
        Me.IntegerTextBox10.Location = New System.Drawing.Point(71, 75)
        Me.IntegerTextBox10.MaxValue = CType(10000, Long)
        Me.IntegerTextBox10.MinValue = CType(0, Long)
        Me.IntegerTextBox10.Name = "IntegerTextBox10"
        Me.IntegerTextBox10.NegativeInputPendingOnSelectAll = False
        Me.IntegerTextBox10.NullString = "0"
        Me.IntegerTextBox10.OverflowIndicatorToolTipText = Nothing
        Me.IntegerTextBox10.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.IntegerTextBox10.Size = New System.Drawing.Size(68, 22)
        Me.IntegerTextBox10.TabIndex = 29
        Me.IntegerTextBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label46
        '
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(727, 24)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(70, 43)
        Me.Label46.TabIndex = 22
        Me.Label46.Text = "VMware"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label47
        '
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(646, 24)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(70, 43)
        Me.Label47.TabIndex = 21
        Me.Label47.Text = "Mixed Enterprise Data"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label48
        '
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(564, 24)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(70, 43)
        Me.Label48.TabIndex = 18
        Me.Label48.Text = "Home Dirs"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label49
        '
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(481, 24)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(70, 43)
        Me.Label49.TabIndex = 17
        Me.Label49.Text = "Geoseismic"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label50
        '
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(393, 24)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(70, 43)
        Me.Label50.TabIndex = 9
        Me.Label50.Text = "Engineering Archivals"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label51
        '
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(316, 24)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(70, 43)
        Me.Label51.TabIndex = 7
        Me.Label51.Text = "Email PSTs"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label52
        '
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(234, 24)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(70, 43)
        Me.Label52.TabIndex = 6
        Me.Label52.Text = "Document Archivals"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label53
        '
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(152, 29)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(70, 43)
        Me.Label53.TabIndex = 3
        Me.Label53.Text = "Database"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label54
        '
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(69, 29)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(70, 43)
        Me.Label54.TabIndex = 2
        Me.Label54.Text = "CIFS Shares"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Chart1
        '
        Me.Chart1.BackColor = System.Drawing.Color.Transparent
        Me.Chart1.BackGradientEndColor = System.Drawing.Color.Transparent
        Me.Chart1.BorderLineColor = System.Drawing.Color.Transparent
        Me.Chart1.BorderSkin.FrameBackColor = System.Drawing.Color.Transparent
        ChartArea9.Area3DStyle.Light = Dundas.Charting.WinControl.LightStyle.Realistic
        ChartArea9.AxisX.LabelStyle.Interval = 0
        ChartArea9.AxisX.LabelStyle.IntervalOffset = 0
        ChartArea9.AxisX.LabelStyle.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea9.AxisX.LabelStyle.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea9.AxisX.MajorGrid.Enabled = False
        ChartArea9.AxisX.MajorGrid.Interval = 0
        ChartArea9.AxisX.MajorGrid.IntervalOffset = 0
        ChartArea9.AxisX.MajorGrid.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea9.AxisX.MajorGrid.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea9.AxisX.MajorTickMark.Interval = 0
        ChartArea9.AxisX.MajorTickMark.IntervalOffset = 0
        ChartArea9.AxisX.MajorTickMark.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea9.AxisX.MajorTickMark.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea9.AxisX.MajorTickMark.Style = Dundas.Charting.WinControl.TickMarkStyle.None
        ChartArea9.AxisX.Margin = False
        ChartArea9.AxisX.TitleAlignment = System.Drawing.StringAlignment.Near
        ChartArea9.AxisX2.LabelStyle.Interval = 0
        ChartArea9.AxisX2.LabelStyle.IntervalOffset = 0
        ChartArea9.AxisX2.LabelStyle.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea9.AxisX2.LabelStyle.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea9.AxisX2.MajorGrid.Interval = 0
        ChartArea9.AxisX2.MajorGrid.IntervalOffset = 0
        ChartArea9.AxisX2.MajorGrid.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea9.AxisX2.MajorGrid.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea9.AxisX2.MajorTickMark.Interval = 0
        ChartArea9.AxisX2.MajorTickMark.IntervalOffset = 0
        ChartArea9.AxisX2.MajorTickMark.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea9.AxisX2.MajorTickMark.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea9.AxisY.LabelStyle.Interval = 0
        ChartArea9.AxisY.LabelStyle.IntervalOffset = 0
        ChartArea9.AxisY.LabelStyle.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea9.AxisY.LabelStyle.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea9.AxisY.MajorGrid.Interval = 0
        ChartArea9.AxisY.MajorGrid.IntervalOffset = 0
        ChartArea9.AxisY.MajorGrid.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea9.AxisY.MajorGrid.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea9.AxisY.MajorTickMark.Interval = 0
        ChartArea9.AxisY.MajorTickMark.IntervalOffset = 0
        ChartArea9.AxisY.MajorTickMark.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea9.AxisY.MajorTickMark.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea9.AxisY2.LabelStyle.Interval = 0
        ChartArea9.AxisY2.LabelStyle.IntervalOffset = 0
        ChartArea9.AxisY2.LabelStyle.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea9.AxisY2.LabelStyle.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea9.AxisY2.MajorGrid.Interval = 0
        ChartArea9.AxisY2.MajorGrid.IntervalOffset = 0
        ChartArea9.AxisY2.MajorGrid.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea9.AxisY2.MajorGrid.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea9.AxisY2.MajorTickMark.Interval = 0
        ChartArea9.AxisY2.MajorTickMark.IntervalOffset = 0
        ChartArea9.AxisY2.MajorTickMark.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea9.AxisY2.MajorTickMark.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea9.BackColor = System.Drawing.Color.Transparent
        ChartArea9.BackGradientEndColor = System.Drawing.Color.Transparent
        ChartArea9.BorderColor = System.Drawing.Color.Transparent
        ChartArea9.Name = "Default"
        Me.Chart1.ChartAreas.Add(ChartArea9)
        Legend9.Alignment = System.Drawing.StringAlignment.Center
        Legend9.Docking = Dundas.Charting.WinControl.LegendDocking.Bottom
        Legend9.Enabled = False
        Legend9.Name = "Default"
        Me.Chart1.Legends.Add(Legend9)
        Me.Chart1.Location = New System.Drawing.Point(-5, 114)
        Me.Chart1.Name = "Chart1"
        Me.Chart1.Palette = Dundas.Charting.WinControl.ChartColorPalette.None
        Me.Chart1.PaletteCustomColors = New System.Drawing.Color() {System.Drawing.Color.Navy, System.Drawing.Color.Silver}
        Series13.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Series13.ChartType = "StackedColumn"
        Series13.CustomAttributes = "DrawingStyle=Cylinder"
        Series13.FontColor = System.Drawing.Color.White
        Series13.Name = "Series1"
        Series13.Points.Add(DataPoint99)
        Series13.Points.Add(DataPoint100)
        Series13.Points.Add(DataPoint101)
        Series13.Points.Add(DataPoint102)
        Series13.Points.Add(DataPoint103)
        Series13.Points.Add(DataPoint104)
        Series13.Points.Add(DataPoint105)
        Series13.Points.Add(DataPoint106)
        Series13.Points.Add(DataPoint107)
        Series13.ShadowOffset = 1
        Series13.ShowLabelAsValue = True
        Series14.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Series14.ChartType = "StackedColumn"
        Series14.CustomAttributes = "DrawingStyle=Cylinder"
        Series14.FontColor = System.Drawing.Color.White
        Series14.Name = "Series2"
        Series14.Points.Add(DataPoint108)
        Series14.Points.Add(DataPoint109)
        Series14.Points.Add(DataPoint110)
        Series14.Points.Add(DataPoint111)
        Series14.Points.Add(DataPoint112)
        Series14.Points.Add(DataPoint113)
        Series14.Points.Add(DataPoint114)
        Series14.Points.Add(DataPoint115)
        Series14.Points.Add(DataPoint116)
        Series14.ShadowOffset = 1
        Series14.ShowLabelAsValue = True
        Me.Chart1.Series.Add(Series13)
        Me.Chart1.Series.Add(Series14)
        Me.Chart1.Size = New System.Drawing.Size(827, 288)
        Me.Chart1.TabIndex = 38
        Me.Chart1.Text = "Chart1"
        Title8.Name = "Title1"
        Me.Chart1.Titles.Add(Title8)
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(730, 393)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(68, 43)
        Me.Label55.TabIndex = 56
        Me.Label55.Text = "70%"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(648, 393)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(68, 43)
        Me.Label56.TabIndex = 55
        Me.Label56.Text = "70%"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(566, 393)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(68, 43)
        Me.Label57.TabIndex = 54
        Me.Label57.Text = "70%"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label58
        '
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(483, 393)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(68, 43)
        Me.Label58.TabIndex = 53
        Me.Label58.Text = "70%"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label59
        '
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(401, 393)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(68, 43)
        Me.Label59.TabIndex = 52
        Me.Label59.Text = "70%"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label60
        '
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(318, 393)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(68, 43)
        Me.Label60.TabIndex = 51
        Me.Label60.Text = "70%"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.Color.Transparent
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(236, 393)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(68, 43)
        Me.Label61.TabIndex = 50
        Me.Label61.Text = "70%"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(154, 393)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(68, 43)
        Me.Label62.TabIndex = 49
        Me.Label62.Text = "70%"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label63
        '
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(71, 393)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(68, 43)
        Me.Label63.TabIndex = 48
        Me.Label63.Text = "70%"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label64
        '
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(730, 93)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(68, 43)
        Me.Label64.TabIndex = 47
        Me.Label64.Text = "25%"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.Color.Transparent
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(648, 93)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(68, 43)
        Me.Label65.TabIndex = 46
        Me.Label65.Text = "25%"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.Color.Transparent
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(566, 93)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(68, 43)
        Me.Label66.TabIndex = 45
        Me.Label66.Text = "30%"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label67
        '
        Me.Label67.BackColor = System.Drawing.Color.Transparent
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(483, 93)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(68, 43)
        Me.Label67.TabIndex = 44
        Me.Label67.Text = "30%"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label68
        '
        Me.Label68.BackColor = System.Drawing.Color.Transparent
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(401, 93)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(68, 43)
        Me.Label68.TabIndex = 43
        Me.Label68.Text = "35%"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label69
        '
        Me.Label69.BackColor = System.Drawing.Color.Transparent
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(318, 93)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(68, 43)
        Me.Label69.TabIndex = 42
        Me.Label69.Text = "35%"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label70
        '
        Me.Label70.BackColor = System.Drawing.Color.Transparent
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(236, 93)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(68, 43)
        Me.Label70.TabIndex = 41
        Me.Label70.Text = "55%"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label71
        '
        Me.Label71.BackColor = System.Drawing.Color.Transparent
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(154, 93)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(68, 43)
        Me.Label71.TabIndex = 40
        Me.Label71.Text = "55%"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label72
        '
        Me.Label72.BackColor = System.Drawing.Color.Transparent
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(71, 93)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(68, 43)
        Me.Label72.TabIndex = 39
        Me.Label72.Text = "70%"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IntegerTextBox19
        '
        Me.IntegerTextBox19.IntegerValue = CType(1, Long)
        Me.IntegerTextBox19.Location = New System.Drawing.Point(730, 70)
        Me.IntegerTextBox19.MaxValue = CType(10000, Long)
        Me.IntegerTextBox19.MinValue = CType(0, Long)
        Me.IntegerTextBox19.Name = "IntegerTextBox19"
        Me.IntegerTextBox19.NegativeInputPendingOnSelectAll = False
        Me.IntegerTextBox19.NullString = "0"
        Me.IntegerTextBox19.OverflowIndicatorToolTipText = Nothing
        Me.IntegerTextBox19.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.IntegerTextBox19.Size = New System.Drawing.Size(68, 22)
        Me.IntegerTextBox19.TabIndex = 37
        Me.IntegerTextBox19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'IntegerTextBox20
        '
        Me.IntegerTextBox20.IntegerValue = CType(1, Long)
        Me.IntegerTextBox20.Location = New System.Drawing.Point(648, 70)
        Me.IntegerTextBox20.MaxValue = CType(10000, Long)
        Me.IntegerTextBox20.MinValue = CType(0, Long)
        Me.IntegerTextBox20.Name = "IntegerTextBox20"
        Me.IntegerTextBox20.NegativeInputPendingOnSelectAll = False
        Me.IntegerTextBox20.NullString = "0"
        Me.IntegerTextBox20.OverflowIndicatorToolTipText = Nothing
        Me.IntegerTextBox20.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.IntegerTextBox20.Size = New System.Drawing.Size(68, 22)
        Me.IntegerTextBox20.TabIndex = 36
        Me.IntegerTextBox20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'IntegerTextBox21
        '
        Me.IntegerTextBox21.IntegerValue = CType(1, Long)
        Me.IntegerTextBox21.Location = New System.Drawing.Point(566, 70)
        Me.IntegerTextBox21.MaxValue = CType(10000, Long)
        Me.IntegerTextBox21.MinValue = CType(0, Long)
        Me.IntegerTextBox21.Name = "IntegerTextBox21"
        Me.IntegerTextBox21.NegativeInputPendingOnSelectAll = False
        Me.IntegerTextBox21.NullString = "0"
        Me.IntegerTextBox21.OverflowIndicatorToolTipText = Nothing
        Me.IntegerTextBox21.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.IntegerTextBox21.Size = New System.Drawing.Size(68, 22)
        Me.IntegerTextBox21.TabIndex = 35
        Me.IntegerTextBox21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'IntegerTextBox22
        '
        Me.IntegerTextBox22.IntegerValue = CType(1, Long)
        Me.IntegerTextBox22.Location = New System.Drawing.Point(483, 70)
        Me.IntegerTextBox22.MaxValue = CType(10000, Long)
        Me.IntegerTextBox22.MinValue = CType(0, Long)
        Me.IntegerTextBox22.Name = "IntegerTextBox22"
        Me.IntegerTextBox22.NegativeInputPendingOnSelectAll = False
        Me.IntegerTextBox22.NullString = "0"
        Me.IntegerTextBox22.OverflowIndicatorToolTipText = Nothing
        Me.IntegerTextBox22.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.IntegerTextBox22.Size = New System.Drawing.Size(68, 22)
        Me.IntegerTextBox22.TabIndex = 34
        Me.IntegerTextBox22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'IntegerTextBox23
        '
        Me.IntegerTextBox23.IntegerValue = CType(1, Long)
        Me.IntegerTextBox23.Location = New System.Drawing.Point(395, 70)
        Me.IntegerTextBox23.MaxValue = CType(10000, Long)
        Me.IntegerTextBox23.MinValue = CType(0, Long)
        Me.IntegerTextBox23.Name = "IntegerTextBox23"
        Me.IntegerTextBox23.NegativeInputPendingOnSelectAll = False
        Me.IntegerTextBox23.NullString = "0"
        Me.IntegerTextBox23.OverflowIndicatorToolTipText = Nothing
        Me.IntegerTextBox23.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.IntegerTextBox23.Size = New System.Drawing.Size(68, 22)
        Me.IntegerTextBox23.TabIndex = 33
        Me.IntegerTextBox23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'IntegerTextBox24
        '
        Me.IntegerTextBox24.IntegerValue = CType(1, Long)
        Me.IntegerTextBox24.Location = New System.Drawing.Point(318, 70)
        Me.IntegerTextBox24.MaxValue = CType(10000, Long)
        Me.IntegerTextBox24.MinValue = CType(0, Long)
        Me.IntegerTextBox24.Name = "IntegerTextBox24"
        Me.IntegerTextBox24.NegativeInputPendingOnSelectAll = False
        Me.IntegerTextBox24.NullString = "0"
        Me.IntegerTextBox24.OverflowIndicatorToolTipText = Nothing
        Me.IntegerTextBox24.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.IntegerTextBox24.Size = New System.Drawing.Size(68, 22)
        Me.IntegerTextBox24.TabIndex = 32
        Me.IntegerTextBox24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'IntegerTextBox25
        '
        Me.IntegerTextBox25.IntegerValue = CType(1, Long)
        Me.IntegerTextBox25.Location = New System.Drawing.Point(236, 70)
        Me.IntegerTextBox25.MaxValue = CType(10000, Long)
        Me.IntegerTextBox25.MinValue = CType(0, Long)
        Me.IntegerTextBox25.Name = "IntegerTextBox25"
        Me.IntegerTextBox25.NegativeInputPendingOnSelectAll = False
        Me.IntegerTextBox25.NullString = "0"
        Me.IntegerTextBox25.OverflowIndicatorToolTipText = Nothing
        Me.IntegerTextBox25.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.IntegerTextBox25.Size = New System.Drawing.Size(68, 22)
        Me.IntegerTextBox25.TabIndex = 31
        Me.IntegerTextBox25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'IntegerTextBox26
        '
        Me.IntegerTextBox26.IntegerValue = CType(1, Long)
        Me.IntegerTextBox26.Location = New System.Drawing.Point(154, 75)
        Me.IntegerTextBox26.MaxValue = CType(10000, Long)
        Me.IntegerTextBox26.MinValue = CType(0, Long)
        Me.IntegerTextBox26.Name = "IntegerTextBox26"
        Me.IntegerTextBox26.NegativeInputPendingOnSelectAll = False
        Me.IntegerTextBox26.NullString = "0"
        Me.IntegerTextBox26.OverflowIndicatorToolTipText = Nothing
        Me.IntegerTextBox26.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.IntegerTextBox26.Size = New System.Drawing.Size(68, 22)
        Me.IntegerTextBox26.TabIndex = 30
        Me.IntegerTextBox26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'IntegerTextBox27
        '
        Me.IntegerTextBox27.IntegerValue = CType(1, Long)
        Me.IntegerTextBox27.Location = New System.Drawing.Point(71, 75)
        Me.IntegerTextBox27.MaxValue = CType(10000, Long)
        Me.IntegerTextBox27.MinValue = CType(0, Long)
        Me.IntegerTextBox27.Name = "IntegerTextBox27"
        Me.IntegerTextBox27.NegativeInputPendingOnSelectAll = False
        Me.IntegerTextBox27.NullString = "0"
        Me.IntegerTextBox27.OverflowIndicatorToolTipText = Nothing
        Me.IntegerTextBox27.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.IntegerTextBox27.Size = New System.Drawing.Size(68, 22)
        Me.IntegerTextBox27.TabIndex = 29
        Me.IntegerTextBox27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label73
        '
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(727, 24)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(70, 43)
        Me.Label73.TabIndex = 22
        Me.Label73.Text = "VMware"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label74
        '
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(646, 24)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(70, 43)
        Me.Label74.TabIndex = 21
        Me.Label74.Text = "Mixed Enterprise Data"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label75
        '
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(564, 24)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(70, 43)
        Me.Label75.TabIndex = 18
        Me.Label75.Text = "Home Dirs"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label76
        '
        Me.Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(481, 24)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(70, 43)
        Me.Label76.TabIndex = 17
        Me.Label76.Text = "Geoseismic"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label77
        '
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(393, 24)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(70, 43)
        Me.Label77.TabIndex = 9
        Me.Label77.Text = "Engineering Archivals"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label78
        '
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(316, 24)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(70, 43)
        Me.Label78.TabIndex = 7
        Me.Label78.Text = "Email PSTs"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label79
        '
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(234, 24)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(70, 43)
        Me.Label79.TabIndex = 6
        Me.Label79.Text = "Document Archivals"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label80
        '
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(152, 29)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(70, 43)
        Me.Label80.TabIndex = 3
        Me.Label80.Text = "Database"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label81
        '
        Me.Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(69, 29)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(70, 43)
        Me.Label81.TabIndex = 2
        Me.Label81.Text = "CIFS Shares"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Chart2
        '
        Me.Chart2.BackColor = System.Drawing.Color.Transparent
        Me.Chart2.BackGradientEndColor = System.Drawing.Color.Transparent
        Me.Chart2.BorderLineColor = System.Drawing.Color.Transparent
        Me.Chart2.BorderSkin.FrameBackColor = System.Drawing.Color.Transparent
        ChartArea10.Area3DStyle.Light = Dundas.Charting.WinControl.LightStyle.Realistic
        ChartArea10.AxisX.LabelStyle.Interval = 0
        ChartArea10.AxisX.LabelStyle.IntervalOffset = 0
        ChartArea10.AxisX.LabelStyle.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea10.AxisX.LabelStyle.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea10.AxisX.MajorGrid.Enabled = False
        ChartArea10.AxisX.MajorGrid.Interval = 0
        ChartArea10.AxisX.MajorGrid.IntervalOffset = 0
        ChartArea10.AxisX.MajorGrid.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea10.AxisX.MajorGrid.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea10.AxisX.MajorTickMark.Interval = 0
        ChartArea10.AxisX.MajorTickMark.IntervalOffset = 0
        ChartArea10.AxisX.MajorTickMark.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea10.AxisX.MajorTickMark.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea10.AxisX.MajorTickMark.Style = Dundas.Charting.WinControl.TickMarkStyle.None
        ChartArea10.AxisX.Margin = False
        ChartArea10.AxisX.TitleAlignment = System.Drawing.StringAlignment.Near
        ChartArea10.AxisX2.LabelStyle.Interval = 0
        ChartArea10.AxisX2.LabelStyle.IntervalOffset = 0
        ChartArea10.AxisX2.LabelStyle.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea10.AxisX2.LabelStyle.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea10.AxisX2.MajorGrid.Interval = 0
        ChartArea10.AxisX2.MajorGrid.IntervalOffset = 0
        ChartArea10.AxisX2.MajorGrid.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea10.AxisX2.MajorGrid.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea10.AxisX2.MajorTickMark.Interval = 0
        ChartArea10.AxisX2.MajorTickMark.IntervalOffset = 0
        ChartArea10.AxisX2.MajorTickMark.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea10.AxisX2.MajorTickMark.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea10.AxisY.LabelStyle.Interval = 0
        ChartArea10.AxisY.LabelStyle.IntervalOffset = 0
        ChartArea10.AxisY.LabelStyle.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea10.AxisY.LabelStyle.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea10.AxisY.MajorGrid.Interval = 0
        ChartArea10.AxisY.MajorGrid.IntervalOffset = 0
        ChartArea10.AxisY.MajorGrid.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea10.AxisY.MajorGrid.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea10.AxisY.MajorTickMark.Interval = 0
        ChartArea10.AxisY.MajorTickMark.IntervalOffset = 0
        ChartArea10.AxisY.MajorTickMark.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea10.AxisY.MajorTickMark.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea10.AxisY2.LabelStyle.Interval = 0
        ChartArea10.AxisY2.LabelStyle.IntervalOffset = 0
        ChartArea10.AxisY2.LabelStyle.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea10.AxisY2.LabelStyle.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea10.AxisY2.MajorGrid.Interval = 0
        ChartArea10.AxisY2.MajorGrid.IntervalOffset = 0
        ChartArea10.AxisY2.MajorGrid.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea10.AxisY2.MajorGrid.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea10.AxisY2.MajorTickMark.Interval = 0
        ChartArea10.AxisY2.MajorTickMark.IntervalOffset = 0
        ChartArea10.AxisY2.MajorTickMark.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea10.AxisY2.MajorTickMark.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
        ChartArea10.BackColor = System.Drawing.Color.Transparent
        ChartArea10.BackGradientEndColor = System.Drawing.Color.Transparent
        ChartArea10.BorderColor = System.Drawing.Color.Transparent
        ChartArea10.Name = "Default"
        Me.Chart2.ChartAreas.Add(ChartArea10)
        Legend10.Alignment = System.Drawing.StringAlignment.Center
        Legend10.Docking = Dundas.Charting.WinControl.LegendDocking.Bottom
        Legend10.Enabled = False
        Legend10.Name = "Default"
        Me.Chart2.Legends.Add(Legend10)
        Me.Chart2.Location = New System.Drawing.Point(-5, 114)
        Me.Chart2.Name = "Chart2"
        Me.Chart2.Palette = Dundas.Charting.WinControl.ChartColorPalette.None
        Me.Chart2.PaletteCustomColors = New System.Drawing.Color() {System.Drawing.Color.Navy, System.Drawing.Color.Silver}
        Series15.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Series15.ChartType = "StackedColumn"
        Series15.CustomAttributes = "DrawingStyle=Cylinder"
        Series15.FontColor = System.Drawing.Color.White
        Series15.Name = "Series1"
        Series15.Points.Add(DataPoint118)
        Series15.Points.Add(DataPoint119)
        Series15.Points.Add(DataPoint120)
        Series15.Points.Add(DataPoint121)
        Series15.Points.Add(DataPoint122)
        Series15.Points.Add(DataPoint8)
        Series15.Points.Add(DataPoint9)
        Series15.Points.Add(DataPoint10)
        Series15.Points.Add(DataPoint11)
        Series15.ShadowOffset = 1
        Series15.ShowLabelAsValue = True
        Series16.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Series16.ChartType = "StackedColumn"
        Series16.CustomAttributes = "DrawingStyle=Cylinder"
        Series16.FontColor = System.Drawing.Color.White
        Series16.Name = "Series2"
        Series16.Points.Add(DataPoint123)
        Series16.Points.Add(DataPoint124)
        Series16.Points.Add(DataPoint125)
        Series16.Points.Add(DataPoint126)
        Series16.Points.Add(DataPoint127)
        Series16.Points.Add(DataPoint128)
        Series16.Points.Add(DataPoint129)
        Series16.Points.Add(DataPoint130)
        Series16.Points.Add(DataPoint131)
        Series16.ShadowOffset = 1
        Series16.ShowLabelAsValue = True
        Me.Chart2.Series.Add(Series15)
        Me.Chart2.Series.Add(Series16)
        Me.Chart2.Size = New System.Drawing.Size(827, 288)
        Me.Chart2.TabIndex = 38
        Me.Chart2.Text = "Chart1"
        Title9.Name = "Title1"
        Me.Chart2.Titles.Add(Title9)
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 32767
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.ReshowDelay = 100
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'frmDeDupulicationVisualizer
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.AutoScrollMinSize = New System.Drawing.Size(760, 580)
        Me.ClientSize = New System.Drawing.Size(782, 632)
        Me.Controls.Add(Me.TabControlAdv1)
        Me.Controls.Add(Me.ButtonBar1)
        Me.DefaultFloatingSize = New System.Drawing.Size(800, 675)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmDeDupulicationVisualizer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TabText = "Deduplication Visualizer v0.8.0"
        Me.Text = "Deduplication Visualizer v0.8.0"
        CType(Me.TabControlAdv1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlAdv1.ResumeLayout(False)
        Me.TabPageAdv1.ResumeLayout(False)
        CType(Me.SuperPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperPanel3.ResumeLayout(False)
        CType(Me.pbTotalStorageSaved, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SuperPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperPanel2.ResumeLayout(False)
        CType(Me.chartCapacity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SuperPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperPanel1.ResumeLayout(False)
        CType(Me.pbEnterData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcEngineeringArchivals, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcDocumentArchivals, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcMixedEnterpriseData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcEmailPSTs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcCIFSShares, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcHomeDirs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcDatabase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcGeoseismic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcVMware, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chartPrimaryArchivalData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IntegerTextBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IntegerTextBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IntegerTextBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IntegerTextBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IntegerTextBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IntegerTextBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IntegerTextBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IntegerTextBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IntegerTextBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IntegerTextBox19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IntegerTextBox20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IntegerTextBox21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IntegerTextBox22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IntegerTextBox23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IntegerTextBox24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IntegerTextBox25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IntegerTextBox26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IntegerTextBox27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
