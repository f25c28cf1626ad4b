<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmComparisonReport
    Inherits com.galdalor.pelnevan.synergy.pluginAPI.SynergyForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmComparisonReport))
        Dim ChartArea1 As Dundas.Charting.WinControl.ChartArea = New Dundas.Charting.WinControl.ChartArea
        Dim Legend1 As Dundas.Charting.WinControl.Legend = New Dundas.Charting.WinControl.Legend
        Dim Series1 As Dundas.Charting.WinControl.Series = New Dundas.Charting.WinControl.Series
        Dim DataPoint1 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(5.0R, 2.0R)
        Dim DataPoint2 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(8.0R, 8.0R)
        Dim DataPoint3 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(96.0R, 96.0R)
        Dim Title1 As Dundas.Charting.WinControl.Title = New Dundas.Charting.WinControl.Title
        Dim Title2 As Dundas.Charting.WinControl.Title = New Dundas.Charting.WinControl.Title
        Dim Title3 As Dundas.Charting.WinControl.Title = New Dundas.Charting.WinControl.Title
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Options = New System.Windows.Forms.TabPage
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.CheckBox7 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.bbRemoveModelingResultfromReport = New ICreate.Controls.Bars.ButtonBarButton
        Me.bbSolutionComparisonReportRemoveSolutionfromReport = New ICreate.Controls.Bars.ButtonBar
        Me.bbSearch = New ICreate.Controls.Bars.ButtonBarButton
        Me.bbSearchMyPortfolio = New ICreate.Controls.Bars.ButtonBar
        Me.tbSearch = New System.Windows.Forms.TextBox
        Me.btOk = New System.Windows.Forms.Button
        Me.bbGenerateMSWordDoc = New ICreate.Controls.Bars.ButtonBarButton
        Me.ButtonBar1 = New ICreate.Controls.Bars.ButtonBar
        Me.bbModelingResulttoReport = New ICreate.Controls.Bars.ButtonBarButton
        Me.bbSolutionComparisonReportAddSolutiontoReport = New ICreate.Controls.Bars.ButtonBar
        Me.bbSolutionComparisonReport = New ICreate.Controls.Bars.ButtonBar
        Me.bbCopyToMyPortfolio = New ICreate.Controls.Bars.ButtonBarButton
        Me.bbClose = New ICreate.Controls.Bars.ButtonBarButton
        Me.tvProjects = New System.Windows.Forms.TreeView
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.lblReportCreated = New System.Windows.Forms.Label
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.chartDriveAllocations = New Dundas.Charting.WinControl.Chart
        Me.tvReport = New System.Windows.Forms.TreeView
        Me.ReportBuilder = New System.Windows.Forms.TabPage
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.Options.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.bbSolutionComparisonReportRemoveSolutionfromReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bbSearchMyPortfolio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bbSearchMyPortfolio.SuspendLayout()
        CType(Me.ButtonBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bbSolutionComparisonReportAddSolutiontoReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bbSolutionComparisonReport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.chartDriveAllocations, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ReportBuilder.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(7, 165)
        Me.CheckBox6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(111, 23)
        Me.CheckBox6.TabIndex = 5
        Me.CheckBox6.Text = "Org Charts"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(7, 137)
        Me.CheckBox5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(129, 23)
        Me.CheckBox5.TabIndex = 4
        Me.CheckBox5.Text = "Appointments"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(7, 108)
        Me.CheckBox4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(72, 23)
        Me.CheckBox4.TabIndex = 3
        Me.CheckBox4.Text = "Notes"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(7, 80)
        Me.CheckBox3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(94, 23)
        Me.CheckBox3.TabIndex = 2
        Me.CheckBox3.Text = "Services"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(7, 231)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(344, 31)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "Feature Not Implemented"
        '
        'Options
        '
        Me.Options.Controls.Add(Me.GroupBox4)
        Me.Options.Location = New System.Drawing.Point(4, 25)
        Me.Options.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Options.Name = "Options"
        Me.Options.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Options.Size = New System.Drawing.Size(774, 566)
        Me.Options.TabIndex = 1
        Me.Options.Text = "Options"
        Me.Options.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.CheckBox7)
        Me.GroupBox4.Controls.Add(Me.CheckBox6)
        Me.GroupBox4.Controls.Add(Me.CheckBox5)
        Me.GroupBox4.Controls.Add(Me.CheckBox4)
        Me.GroupBox4.Controls.Add(Me.CheckBox3)
        Me.GroupBox4.Controls.Add(Me.CheckBox2)
        Me.GroupBox4.Controls.Add(Me.CheckBox1)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox4.Location = New System.Drawing.Point(3, 4)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox4.Size = New System.Drawing.Size(768, 283)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Filter Content"
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(7, 193)
        Me.CheckBox7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(153, 23)
        Me.CheckBox7.TabIndex = 6
        Me.CheckBox7.Text = "Modeling Results"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(7, 52)
        Me.CheckBox2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(95, 23)
        Me.CheckBox2.TabIndex = 1
        Me.CheckBox2.Text = "Software"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(7, 23)
        Me.CheckBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(101, 23)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Text = "Hardware"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'bbRemoveModelingResultfromReport
        '
        Me.bbRemoveModelingResultfromReport.Image = CType(resources.GetObject("bbRemoveModelingResultfromReport.Image"), System.Drawing.Image)
        Me.bbRemoveModelingResultfromReport.Index = 0
        Me.bbRemoveModelingResultfromReport.MenuText = "Remove Modeling Result from Report"
        Me.bbRemoveModelingResultfromReport.Name = "bbRemoveModelingResultfromReport"
        Me.bbRemoveModelingResultfromReport.Parent = Me.bbSolutionComparisonReportRemoveSolutionfromReport
        Me.bbRemoveModelingResultfromReport.Tag = Nothing
        Me.bbRemoveModelingResultfromReport.Text = "Remove Modeling Result from Report"
        '
        'bbSolutionComparisonReportRemoveSolutionfromReport
        '
        Me.bbSolutionComparisonReportRemoveSolutionfromReport.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.bbSolutionComparisonReportRemoveSolutionfromReport.ActiveForeColor = System.Drawing.Color.Black
        Me.bbSolutionComparisonReportRemoveSolutionfromReport.ButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.bbSolutionComparisonReportRemoveSolutionfromReport.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.bbSolutionComparisonReportRemoveSolutionfromReport.CheckedForeColor = System.Drawing.Color.White
        Me.bbSolutionComparisonReportRemoveSolutionfromReport.ForeColor = System.Drawing.Color.Black
        Me.bbSolutionComparisonReportRemoveSolutionfromReport.HotBackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.bbSolutionComparisonReportRemoveSolutionfromReport.HotForeColor = System.Drawing.Color.Black
        Me.bbSolutionComparisonReportRemoveSolutionfromReport.Location = New System.Drawing.Point(2, 23)
        Me.bbSolutionComparisonReportRemoveSolutionfromReport.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.bbSolutionComparisonReportRemoveSolutionfromReport.Name = "bbSolutionComparisonReportRemoveSolutionfromReport"
        Me.bbSolutionComparisonReportRemoveSolutionfromReport.NumberOfDesignTimeItems = 1
        Me.bbSolutionComparisonReportRemoveSolutionfromReport.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(143, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.bbSolutionComparisonReportRemoveSolutionfromReport.PressedForeColor = System.Drawing.Color.White
        Me.bbSolutionComparisonReportRemoveSolutionfromReport.Size = New System.Drawing.Size(380, 51)
        Me.bbSolutionComparisonReportRemoveSolutionfromReport.Style = ICreate.Controls.Bars.ButtonBarStyle.ScrollBar
        Me.bbSolutionComparisonReportRemoveSolutionfromReport.TabIndex = 2
        Me.bbSolutionComparisonReportRemoveSolutionfromReport.Text = "ButtonBar3"
        '
        'bbSearch
        '
        Me.bbSearch.Image = CType(resources.GetObject("bbSearch.Image"), System.Drawing.Image)
        Me.bbSearch.Index = 0
        Me.bbSearch.MenuText = "Search in My Portfolio"
        Me.bbSearch.Name = "bbSearch"
        Me.bbSearch.Parent = Me.bbSearchMyPortfolio
        Me.bbSearch.Tag = Nothing
        Me.bbSearch.Text = "Search in My Portfolio"
        '
        'bbSearchMyPortfolio
        '
        Me.bbSearchMyPortfolio.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.bbSearchMyPortfolio.Animate = True
        Me.bbSearchMyPortfolio.ButtonBarPosition = ICreate.Controls.Bars.ButtonBarPosition.Bottom
        Me.bbSearchMyPortfolio.CheckedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bbSearchMyPortfolio.Controls.Add(Me.tbSearch)
        Me.bbSearchMyPortfolio.Controls.Add(Me.btOk)
        Me.bbSearchMyPortfolio.Cursor = System.Windows.Forms.Cursors.Default
        Me.bbSearchMyPortfolio.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.bbSearchMyPortfolio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.bbSearchMyPortfolio.HotBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(103, Byte), Integer))
        Me.bbSearchMyPortfolio.Location = New System.Drawing.Point(2, 457)
        Me.bbSearchMyPortfolio.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.bbSearchMyPortfolio.MenuPosition = ICreate.Controls.Bars.Position.Left
        Me.bbSearchMyPortfolio.Name = "bbSearchMyPortfolio"
        Me.bbSearchMyPortfolio.NumberOfDesignTimeItems = 1
        Me.bbSearchMyPortfolio.Size = New System.Drawing.Size(376, 39)
        Me.bbSearchMyPortfolio.Style = ICreate.Controls.Bars.ButtonBarStyle.OpenBeta20
        Me.bbSearchMyPortfolio.TabIndex = 12
        Me.bbSearchMyPortfolio.Text = "ButtonBar2"
        '
        'tbSearch
        '
        Me.tbSearch.Location = New System.Drawing.Point(221, 7)
        Me.tbSearch.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.tbSearch.Name = "tbSearch"
        Me.tbSearch.Size = New System.Drawing.Size(127, 26)
        Me.tbSearch.TabIndex = 13
        '
        'btOk
        '
        Me.btOk.Image = CType(resources.GetObject("btOk.Image"), System.Drawing.Image)
        Me.btOk.Location = New System.Drawing.Point(352, 6)
        Me.btOk.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.btOk.Name = "btOk"
        Me.btOk.Size = New System.Drawing.Size(22, 27)
        Me.btOk.TabIndex = 14
        Me.btOk.UseVisualStyleBackColor = True
        '
        'bbGenerateMSWordDoc
        '
        Me.bbGenerateMSWordDoc.Image = CType(resources.GetObject("bbGenerateMSWordDoc.Image"), System.Drawing.Image)
        Me.bbGenerateMSWordDoc.Index = 0
        Me.bbGenerateMSWordDoc.MenuText = "Generate Microsoft Word Document"
        Me.bbGenerateMSWordDoc.Name = "bbGenerateMSWordDoc"
        Me.bbGenerateMSWordDoc.Parent = Me.ButtonBar1
        Me.bbGenerateMSWordDoc.Tag = Nothing
        Me.bbGenerateMSWordDoc.Text = "Generate Microsoft Word Document"
        '
        'ButtonBar1
        '
        Me.ButtonBar1.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.ButtonBar1.Animate = True
        Me.ButtonBar1.ButtonBarPosition = ICreate.Controls.Bars.ButtonBarPosition.Bottom
        Me.ButtonBar1.CheckedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonBar1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ButtonBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ButtonBar1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonBar1.HotBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(103, Byte), Integer))
        Me.ButtonBar1.Location = New System.Drawing.Point(2, 457)
        Me.ButtonBar1.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.ButtonBar1.MenuPosition = ICreate.Controls.Bars.Position.Left
        Me.ButtonBar1.Name = "ButtonBar1"
        Me.ButtonBar1.NumberOfDesignTimeItems = 1
        Me.ButtonBar1.Size = New System.Drawing.Size(380, 39)
        Me.ButtonBar1.Style = ICreate.Controls.Bars.ButtonBarStyle.OpenBeta20
        Me.ButtonBar1.TabIndex = 13
        Me.ButtonBar1.Text = "ButtonBar2"
        '
        'bbModelingResulttoReport
        '
        Me.bbModelingResulttoReport.Image = CType(resources.GetObject("bbModelingResulttoReport.Image"), System.Drawing.Image)
        Me.bbModelingResulttoReport.Index = 0
        Me.bbModelingResulttoReport.MenuText = "Add Modeling Result to Report"
        Me.bbModelingResulttoReport.Name = "bbModelingResulttoReport"
        Me.bbModelingResulttoReport.Parent = Me.bbSolutionComparisonReportAddSolutiontoReport
        Me.bbModelingResulttoReport.Tag = Nothing
        Me.bbModelingResulttoReport.Text = "Add Modeling Result to Report"
        Me.bbModelingResulttoReport.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'bbSolutionComparisonReportAddSolutiontoReport
        '
        Me.bbSolutionComparisonReportAddSolutiontoReport.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.bbSolutionComparisonReportAddSolutiontoReport.ActiveForeColor = System.Drawing.Color.Black
        Me.bbSolutionComparisonReportAddSolutiontoReport.ButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.bbSolutionComparisonReportAddSolutiontoReport.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.bbSolutionComparisonReportAddSolutiontoReport.CheckedForeColor = System.Drawing.Color.White
        Me.bbSolutionComparisonReportAddSolutiontoReport.ForeColor = System.Drawing.Color.Black
        Me.bbSolutionComparisonReportAddSolutiontoReport.HotBackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.bbSolutionComparisonReportAddSolutiontoReport.HotForeColor = System.Drawing.Color.Black
        Me.bbSolutionComparisonReportAddSolutiontoReport.Location = New System.Drawing.Point(2, 23)
        Me.bbSolutionComparisonReportAddSolutiontoReport.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.bbSolutionComparisonReportAddSolutiontoReport.Name = "bbSolutionComparisonReportAddSolutiontoReport"
        Me.bbSolutionComparisonReportAddSolutiontoReport.NumberOfDesignTimeItems = 1
        Me.bbSolutionComparisonReportAddSolutiontoReport.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(143, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.bbSolutionComparisonReportAddSolutiontoReport.PressedForeColor = System.Drawing.Color.White
        Me.bbSolutionComparisonReportAddSolutiontoReport.Size = New System.Drawing.Size(376, 51)
        Me.bbSolutionComparisonReportAddSolutiontoReport.Style = ICreate.Controls.Bars.ButtonBarStyle.ScrollBar
        Me.bbSolutionComparisonReportAddSolutiontoReport.TabIndex = 13
        Me.bbSolutionComparisonReportAddSolutiontoReport.Text = "ButtonBar1"
        '
        'bbSolutionComparisonReport
        '
        Me.bbSolutionComparisonReport.ButtonBarPosition = ICreate.Controls.Bars.ButtonBarPosition.Bottom
        Me.bbSolutionComparisonReport.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.bbSolutionComparisonReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.bbSolutionComparisonReport.Location = New System.Drawing.Point(0, 595)
        Me.bbSolutionComparisonReport.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.bbSolutionComparisonReport.MenuPosition = ICreate.Controls.Bars.Position.Left
        Me.bbSolutionComparisonReport.Name = "bbSolutionComparisonReport"
        Me.bbSolutionComparisonReport.NumberOfDesignTimeItems = 2
        Me.bbSolutionComparisonReport.Size = New System.Drawing.Size(782, 37)
        Me.bbSolutionComparisonReport.TabIndex = 51
        Me.bbSolutionComparisonReport.Text = "ButtonBar1"
        '
        'bbCopyToMyPortfolio
        '
        Me.bbCopyToMyPortfolio.Enabled = False
        Me.bbCopyToMyPortfolio.Image = CType(resources.GetObject("bbCopyToMyPortfolio.Image"), System.Drawing.Image)
        Me.bbCopyToMyPortfolio.Index = 0
        Me.bbCopyToMyPortfolio.MenuText = "Copy to My Portfolio"
        Me.bbCopyToMyPortfolio.Name = "bbCopyToMyPortfolio"
        Me.bbCopyToMyPortfolio.Parent = Me.bbSolutionComparisonReport
        Me.bbCopyToMyPortfolio.Tag = Nothing
        Me.bbCopyToMyPortfolio.Text = "Copy to My Portfolio"
        '
        'bbClose
        '
        Me.bbClose.Image = CType(resources.GetObject("bbClose.Image"), System.Drawing.Image)
        Me.bbClose.Index = 1
        Me.bbClose.MenuText = "Close"
        Me.bbClose.Name = "bbClose"
        Me.bbClose.Parent = Me.bbSolutionComparisonReport
        Me.bbClose.Tag = Nothing
        Me.bbClose.Text = "Close"
        '
        'tvProjects
        '
        Me.tvProjects.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvProjects.Location = New System.Drawing.Point(2, 74)
        Me.tvProjects.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.tvProjects.Name = "tvProjects"
        Me.tvProjects.Size = New System.Drawing.Size(376, 383)
        Me.tvProjects.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.tvProjects)
        Me.GroupBox1.Controls.Add(Me.bbSolutionComparisonReportAddSolutiontoReport)
        Me.GroupBox1.Controls.Add(Me.bbSearchMyPortfolio)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(380, 500)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "My Portfolio"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lblReportCreated)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.GroupBox3.Size = New System.Drawing.Size(768, 51)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Report Specifications"
        '
        'lblReportCreated
        '
        Me.lblReportCreated.AutoSize = True
        Me.lblReportCreated.Location = New System.Drawing.Point(5, 18)
        Me.lblReportCreated.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblReportCreated.Name = "lblReportCreated"
        Me.lblReportCreated.Size = New System.Drawing.Size(125, 19)
        Me.lblReportCreated.TabIndex = 0
        Me.lblReportCreated.Text = "Report Created:"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 4)
        Me.SplitContainer1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox3)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(768, 556)
        Me.SplitContainer1.SplitterDistance = 51
        Me.SplitContainer1.SplitterWidth = 5
        Me.SplitContainer1.TabIndex = 49
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.GroupBox1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.GroupBox2)
        Me.SplitContainer2.Size = New System.Drawing.Size(768, 500)
        Me.SplitContainer2.SplitterDistance = 380
        Me.SplitContainer2.TabIndex = 50
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chartDriveAllocations)
        Me.GroupBox2.Controls.Add(Me.tvReport)
        Me.GroupBox2.Controls.Add(Me.ButtonBar1)
        Me.GroupBox2.Controls.Add(Me.bbSolutionComparisonReportRemoveSolutionfromReport)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.GroupBox2.Size = New System.Drawing.Size(384, 500)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Comparison Report Resources"
        '
        'chartDriveAllocations
        '
        Me.chartDriveAllocations.BackColor = System.Drawing.Color.LightSteelBlue
        Me.chartDriveAllocations.BorderLineColor = System.Drawing.Color.LightSlateGray
        Me.chartDriveAllocations.BorderSkin.FrameBackColor = System.Drawing.Color.SteelBlue
        Me.chartDriveAllocations.BorderSkin.FrameBackGradientEndColor = System.Drawing.Color.LightBlue
        Me.chartDriveAllocations.BorderSkin.PageColor = System.Drawing.SystemColors.Control
        Me.chartDriveAllocations.BorderSkin.SkinStyle = Dundas.Charting.WinControl.BorderSkinStyle.Emboss
        ChartArea1.Area3DStyle.Enable3D = True
        ChartArea1.Area3DStyle.Light = Dundas.Charting.WinControl.LightStyle.Realistic
        ChartArea1.AxisX.LineColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea1.AxisX.MajorGrid.LineColor = System.Drawing.Color.LightSteelBlue
        ChartArea1.AxisX.MajorGrid.LineStyle = Dundas.Charting.WinControl.ChartDashStyle.Dash
        ChartArea1.AxisX2.LineColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea1.AxisY.LineColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea1.AxisY.MajorGrid.LineColor = System.Drawing.Color.LightSteelBlue
        ChartArea1.AxisY.MajorGrid.LineStyle = Dundas.Charting.WinControl.ChartDashStyle.Dash
        ChartArea1.AxisY2.LineColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ChartArea1.BackColor = System.Drawing.Color.Transparent
        ChartArea1.BorderColor = System.Drawing.Color.Transparent
        ChartArea1.BorderStyle = Dundas.Charting.WinControl.ChartDashStyle.Solid
        ChartArea1.Name = "Default"
        Me.chartDriveAllocations.ChartAreas.Add(ChartArea1)
        Legend1.Alignment = System.Drawing.StringAlignment.Center
        Legend1.BackColor = System.Drawing.Color.Lavender
        Legend1.BorderColor = System.Drawing.Color.Gray
        Legend1.Docking = Dundas.Charting.WinControl.LegendDocking.Bottom
        Legend1.Name = "Default"
        Legend1.ShadowOffset = 2
        Me.chartDriveAllocations.Legends.Add(Legend1)
        Me.chartDriveAllocations.Location = New System.Drawing.Point(50, 167)
        Me.chartDriveAllocations.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.chartDriveAllocations.Name = "chartDriveAllocations"
        Me.chartDriveAllocations.Palette = Dundas.Charting.WinControl.ChartColorPalette.Custom
        Me.chartDriveAllocations.PaletteCustomColors = New System.Drawing.Color() {System.Drawing.Color.Pink, System.Drawing.Color.CornflowerBlue, System.Drawing.Color.PaleGreen}
        Series1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Series1.ChartType = "Doughnut"
        Series1.Name = "Default"
        DataPoint1.AxisLabel = "Spares"
        DataPoint2.AxisLabel = "Parity"
        DataPoint3.AxisLabel = "Data"
        Series1.Points.Add(DataPoint1)
        Series1.Points.Add(DataPoint2)
        Series1.Points.Add(DataPoint3)
        Series1.ShadowOffset = 2
        Series1.ShowLabelAsValue = True
        Me.chartDriveAllocations.Series.Add(Series1)
        Me.chartDriveAllocations.Size = New System.Drawing.Size(235, 158)
        Me.chartDriveAllocations.TabIndex = 33
        Me.chartDriveAllocations.Text = "Disk Allocations"
        Title1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title1.Name = "Title2"
        Title1.Text = "Disk Allocations"
        Title2.Name = "Default Title"
        Title3.Name = "Title1"
        Me.chartDriveAllocations.Titles.Add(Title1)
        Me.chartDriveAllocations.Titles.Add(Title2)
        Me.chartDriveAllocations.Titles.Add(Title3)
        Me.chartDriveAllocations.Visible = False
        '
        'tvReport
        '
        Me.tvReport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvReport.Location = New System.Drawing.Point(2, 74)
        Me.tvReport.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.tvReport.Name = "tvReport"
        Me.tvReport.Size = New System.Drawing.Size(380, 383)
        Me.tvReport.TabIndex = 0
        '
        'ReportBuilder
        '
        Me.ReportBuilder.Controls.Add(Me.SplitContainer1)
        Me.ReportBuilder.Location = New System.Drawing.Point(4, 27)
        Me.ReportBuilder.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ReportBuilder.Name = "ReportBuilder"
        Me.ReportBuilder.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ReportBuilder.Size = New System.Drawing.Size(774, 564)
        Me.ReportBuilder.TabIndex = 0
        Me.ReportBuilder.Text = "Report Builder"
        Me.ReportBuilder.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.ReportBuilder)
        Me.TabControl1.Controls.Add(Me.Options)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(782, 595)
        Me.TabControl1.TabIndex = 52
        '
        'frmComparisonReport
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(782, 632)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.bbSolutionComparisonReport)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "frmComparisonReport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.TabText = "Comparison Report"
        Me.Text = "Comparison Report"
        Me.Options.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.bbSolutionComparisonReportRemoveSolutionfromReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bbSearchMyPortfolio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bbSearchMyPortfolio.ResumeLayout(False)
        Me.bbSearchMyPortfolio.PerformLayout()
        CType(Me.ButtonBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bbSolutionComparisonReportAddSolutiontoReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bbSolutionComparisonReport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.chartDriveAllocations, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ReportBuilder.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Options As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents bbRemoveModelingResultfromReport As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbSolutionComparisonReportRemoveSolutionfromReport As ICreate.Controls.Bars.ButtonBar
    Friend WithEvents bbSearch As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbSearchMyPortfolio As ICreate.Controls.Bars.ButtonBar
    Friend WithEvents tbSearch As System.Windows.Forms.TextBox
    Friend WithEvents btOk As System.Windows.Forms.Button
    Friend WithEvents bbGenerateMSWordDoc As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents ButtonBar1 As ICreate.Controls.Bars.ButtonBar
    Friend WithEvents bbModelingResulttoReport As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbSolutionComparisonReportAddSolutiontoReport As ICreate.Controls.Bars.ButtonBar
    Friend WithEvents bbSolutionComparisonReport As ICreate.Controls.Bars.ButtonBar
    Friend WithEvents bbCopyToMyPortfolio As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbClose As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents tvProjects As System.Windows.Forms.TreeView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lblReportCreated As System.Windows.Forms.Label
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents tvReport As System.Windows.Forms.TreeView
    Friend WithEvents ReportBuilder As System.Windows.Forms.TabPage
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents chartDriveAllocations As Dundas.Charting.WinControl.Chart

End Class
