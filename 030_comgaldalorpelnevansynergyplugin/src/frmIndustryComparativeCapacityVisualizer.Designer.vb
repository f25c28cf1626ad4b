<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmIndustryComparativeCapacityVisualizer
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIndustryComparativeCapacityVisualizer))
        Me.ButtonBar1 = New ICreate.Controls.Bars.ButtonBar()
        Me.bbPrint = New ICreate.Controls.Bars.ButtonBarButton()
        Me.bbCancel = New ICreate.Controls.Bars.ButtonBarButton()
        Me.Specifications = New System.Windows.Forms.TabPage()
        Me.ButtonBar2 = New ICreate.Controls.Bars.ButtonBar()
        Me.clSearch = New ICreate.Controls.Bars.CommandLink()
        Me.tbSearch = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tvAdHocCapacityVisualizer = New System.Windows.Forms.TreeView()
        Me.bbCollapseTree = New ICreate.Controls.Bars.ButtonBarButton()
        Me.bbExpandAll = New ICreate.Controls.Bars.ButtonBarButton()
        Me.EfficiencyDay1BarCharts = New System.Windows.Forms.TabPage()
        Me.tcResults = New System.Windows.Forms.TabControl()
        Me.gbOperationalConfigurationSelections = New System.Windows.Forms.GroupBox()
        Me.gcLinearCapacity = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.gcCapacity = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.Legend = New System.Windows.Forms.TabPage()
        Me.gbCapacity = New System.Windows.Forms.GroupBox()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RectangleShape6 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape5 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape4 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape12 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.RectangleShape18 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape17 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape16 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape15 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape14 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape13 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.RectangleShape19 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.RectangleShape22 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape21 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape20 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.RectangleShape8 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape7 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.gcPreSalesGaldaLorNetUsableEfficiencyRightSized = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.gcPreSalesGaldaLorNetUsableEfficiencyMarketing = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.lblNetUsableEfficiencyRightSized = New System.Windows.Forms.Label()
        Me.lblNetUsableEfficiencyMarketing = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.gcPreSalesCompetitionNetUsableEfficiencyRightSized = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.gcPreSalesCompetitionNetUsableEfficiencyMarketing = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.gcBestPracticesCompetitionNetUsableEfficiencyRightSized = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.gcBestPracticesCompetitionNetUsableEfficiencyMarketing = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.gcBestPracticesGaldaLorNetUsableEfficiencyRightSized = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.gcBestPracticesGaldaLorNetUsableEfficiencyMarketing = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.ShapeContainer3 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.EfficiencyOverTime = New System.Windows.Forms.TabPage()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.GaugeContainer2 = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.GaugeContainer1 = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.lblPctSnapShotReserveSymbol = New System.Windows.Forms.Label()
        Me.gcPctSnapShotReserve = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.gcKnobPctSnapShotReserve = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.EfficiencyDay1PieCharts = New System.Windows.Forms.TabPage()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.ShapeContainer4 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.chartPreSalesGaldaLorNetUsableEfficiencyRightSized = New Dundas.Charting.WinControl.Chart()
        Me.chartPreSalesCompetitionNetUsableEfficiencyMarketing = New Dundas.Charting.WinControl.Chart()
        Me.chartPreSalesCompetitionNetUsableEfficiencyRightSized = New Dundas.Charting.WinControl.Chart()
        Me.chartBestPracticesCompetitionNetUsableEfficiencyMarketing = New Dundas.Charting.WinControl.Chart()
        Me.chartBestPracticesCompetitionNetUsableEfficiencyRightSized = New Dundas.Charting.WinControl.Chart()
        Me.chartBestPracticesGaldaLorNetUsableEfficiencyMarketing = New Dundas.Charting.WinControl.Chart()
        Me.chartBestPracticesGaldaLorNetUsableEfficiencyRightSized = New Dundas.Charting.WinControl.Chart()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.RectangleShape23 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape11 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape10 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.chartPreSalesGaldaLorNetUsableEfficiencyMarketing = New Dundas.Charting.WinControl.Chart()
        Me.chartPresalesGaldaLor = New Dundas.Charting.WinControl.Chart()
        Me.chartBestPracticesCompetition = New Dundas.Charting.WinControl.Chart()
        Me.chartBestPracticesGaldaLor = New Dundas.Charting.WinControl.Chart()
        Me.chartPresalesCompetition = New Dundas.Charting.WinControl.Chart()
        Me.Chart1 = New Dundas.Charting.WinControl.Chart()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        '
        'ButtonBar1
        '
        Me.ButtonBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ButtonBar1.Location = New System.Drawing.Point(0, 652)
        Me.ButtonBar1.Size = New System.Drawing.Size(960, 37)
        Me.ButtonBar1.Name = "ButtonBar1"
        Me.bbPrint.Image = CType(resources.GetObject("bbPrint.Image"), System.Drawing.Image)
        Me.bbPrint.Index = 0
        Me.bbPrint.MenuText = "Print"
        Me.bbPrint.Name = "bbPrint"
        Me.bbPrint.Parent = Me.ButtonBar1
        Me.bbPrint.Text = "Print"
        Me.bbCancel.Image = CType(resources.GetObject("bbCancel.Image"), System.Drawing.Image)
        Me.bbCancel.Index = 1
        Me.bbCancel.MenuText = "Close"
        Me.bbCancel.Name = "bbCancel"
        Me.bbCancel.Parent = Me.ButtonBar1
        Me.bbCancel.Text = "Close"
        Me.tcResults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcResults.Location = New System.Drawing.Point(0, 0)
        Me.tcResults.Size = New System.Drawing.Size(960, 652)
        Me.tcResults.Name = "tcResults"
        Me.tcResults.Controls.AddRange(New System.Windows.Forms.Control() {Me.EfficiencyDay1BarCharts, Me.EfficiencyDay1PieCharts, Me.EfficiencyOverTime, Me.Specifications, Me.Legend})
        Me.EfficiencyDay1BarCharts.Text = "Efficiency (Bar Charts)"
        Me.EfficiencyDay1BarCharts.Name = "EfficiencyDay1BarCharts"
        Me.EfficiencyDay1BarCharts.UseVisualStyleBackColor = True
        Me.EfficiencyDay1PieCharts.Text = "Efficiency (Pie Charts)"
        Me.EfficiencyDay1PieCharts.Name = "EfficiencyDay1PieCharts"
        Me.EfficiencyDay1PieCharts.UseVisualStyleBackColor = True
        Me.EfficiencyOverTime.Text = "Efficiency Over Time"
        Me.EfficiencyOverTime.Name = "EfficiencyOverTime"
        Me.EfficiencyOverTime.UseVisualStyleBackColor = True
        Me.Specifications.Text = "Specifications"
        Me.Specifications.Name = "Specifications"
        Me.Specifications.UseVisualStyleBackColor = True
        Me.Legend.Text = "Legend"
        Me.Legend.Name = "Legend"
        Me.Legend.UseVisualStyleBackColor = True
        Me.GroupBox1.Text = "Presales - GaldaLor"
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Size = New System.Drawing.Size(460, 290)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.chartPresalesGaldaLor})
        '
        'chartPresalesGaldaLor
        '
        Me.chartPresalesGaldaLor.ChartAreas.Add(New Dundas.Charting.WinControl.ChartArea() With {.Name = "Default"})
        Me.chartPresalesGaldaLor.Legends.Add(New Dundas.Charting.WinControl.Legend() With {.Name = "Default", .Enabled = True})
        Me.chartPresalesGaldaLor.Series.Add(New Dundas.Charting.WinControl.Series("Marketing") With {.ChartType = "Column", .Color = System.Drawing.Color.SteelBlue})
        Me.chartPresalesGaldaLor.Series("Marketing").Points.Add(New Dundas.Charting.WinControl.DataPoint(0, 0))
        Me.chartPresalesGaldaLor.Series.Add(New Dundas.Charting.WinControl.Series("Right Sized") With {.ChartType = "Column", .Color = System.Drawing.Color.LightSkyBlue})
        Me.chartPresalesGaldaLor.Series("Right Sized").Points.Add(New Dundas.Charting.WinControl.DataPoint(0, 0))
        Me.chartPresalesGaldaLor.Series.Add(New Dundas.Charting.WinControl.Series("Usable") With {.ChartType = "Column", .Color = System.Drawing.Color.MediumSeaGreen})
        Me.chartPresalesGaldaLor.Series("Usable").Points.Add(New Dundas.Charting.WinControl.DataPoint(0, 0))
        Me.chartPresalesGaldaLor.Series.Add(New Dundas.Charting.WinControl.Series("System") With {.ChartType = "Column", .Color = System.Drawing.Color.Orange})
        Me.chartPresalesGaldaLor.Series("System").Points.Add(New Dundas.Charting.WinControl.DataPoint(0, 0))
        Me.chartPresalesGaldaLor.Series.Add(New Dundas.Charting.WinControl.Series("Snapshot") With {.ChartType = "Column", .Color = System.Drawing.Color.Gold})
        Me.chartPresalesGaldaLor.Series("Snapshot").Points.Add(New Dundas.Charting.WinControl.DataPoint(0, 0))
        Me.chartPresalesGaldaLor.Series.Add(New Dundas.Charting.WinControl.Series("Net Usable") With {.ChartType = "Column", .Color = System.Drawing.Color.ForestGreen})
        Me.chartPresalesGaldaLor.Series("Net Usable").Points.Add(New Dundas.Charting.WinControl.DataPoint(0, 0))
        Me.chartPresalesGaldaLor.Location = New System.Drawing.Point(8, 20)
        Me.chartPresalesGaldaLor.Size = New System.Drawing.Size(444, 262)
        Me.chartPresalesGaldaLor.Name = "chartPresalesGaldaLor"
        Me.GroupBox2.Text = "Presales - Competition"
        Me.GroupBox2.Location = New System.Drawing.Point(478, 8)
        Me.GroupBox2.Size = New System.Drawing.Size(460, 290)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.chartPresalesCompetition})
        '
        'chartPresalesCompetition
        '
        Me.chartPresalesCompetition.ChartAreas.Add(New Dundas.Charting.WinControl.ChartArea() With {.Name = "Default"})
        Me.chartPresalesCompetition.Legends.Add(New Dundas.Charting.WinControl.Legend() With {.Name = "Default", .Enabled = True})
        Me.chartPresalesCompetition.Series.Add(New Dundas.Charting.WinControl.Series("Marketing") With {.ChartType = "Column", .Color = System.Drawing.Color.SteelBlue})
        Me.chartPresalesCompetition.Series("Marketing").Points.Add(New Dundas.Charting.WinControl.DataPoint(0, 0))
        Me.chartPresalesCompetition.Series.Add(New Dundas.Charting.WinControl.Series("Right Sized") With {.ChartType = "Column", .Color = System.Drawing.Color.LightSkyBlue})
        Me.chartPresalesCompetition.Series("Right Sized").Points.Add(New Dundas.Charting.WinControl.DataPoint(0, 0))
        Me.chartPresalesCompetition.Series.Add(New Dundas.Charting.WinControl.Series("Usable") With {.ChartType = "Column", .Color = System.Drawing.Color.MediumSeaGreen})
        Me.chartPresalesCompetition.Series("Usable").Points.Add(New Dundas.Charting.WinControl.DataPoint(0, 0))
        Me.chartPresalesCompetition.Series.Add(New Dundas.Charting.WinControl.Series("System") With {.ChartType = "Column", .Color = System.Drawing.Color.Orange})
        Me.chartPresalesCompetition.Series("System").Points.Add(New Dundas.Charting.WinControl.DataPoint(0, 0))
        Me.chartPresalesCompetition.Series.Add(New Dundas.Charting.WinControl.Series("Snapshot") With {.ChartType = "Column", .Color = System.Drawing.Color.Gold})
        Me.chartPresalesCompetition.Series("Snapshot").Points.Add(New Dundas.Charting.WinControl.DataPoint(0, 0))
        Me.chartPresalesCompetition.Series.Add(New Dundas.Charting.WinControl.Series("Net Usable") With {.ChartType = "Column", .Color = System.Drawing.Color.ForestGreen})
        Me.chartPresalesCompetition.Series("Net Usable").Points.Add(New Dundas.Charting.WinControl.DataPoint(0, 0))
        Me.chartPresalesCompetition.Location = New System.Drawing.Point(8, 20)
        Me.chartPresalesCompetition.Size = New System.Drawing.Size(444, 262)
        Me.chartPresalesCompetition.Name = "chartPresalesCompetition"
        Me.GroupBox3.Text = "Best Practices - GaldaLor"
        Me.GroupBox3.Location = New System.Drawing.Point(8, 308)
        Me.GroupBox3.Size = New System.Drawing.Size(460, 290)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Controls.AddRange(New System.Windows.Forms.Control() {Me.chartBestPracticesGaldaLor})
        '
        'chartBestPracticesGaldaLor
        '
        Me.chartBestPracticesGaldaLor.ChartAreas.Add(New Dundas.Charting.WinControl.ChartArea() With {.Name = "Default"})
        Me.chartBestPracticesGaldaLor.Legends.Add(New Dundas.Charting.WinControl.Legend() With {.Name = "Default", .Enabled = True})
        Me.chartBestPracticesGaldaLor.Series.Add(New Dundas.Charting.WinControl.Series("Marketing") With {.ChartType = "Column", .Color = System.Drawing.Color.SteelBlue})
        Me.chartBestPracticesGaldaLor.Series("Marketing").Points.Add(New Dundas.Charting.WinControl.DataPoint(0, 0))
        Me.chartBestPracticesGaldaLor.Series.Add(New Dundas.Charting.WinControl.Series("Right Sized") With {.ChartType = "Column", .Color = System.Drawing.Color.LightSkyBlue})
        Me.chartBestPracticesGaldaLor.Series("Right Sized").Points.Add(New Dundas.Charting.WinControl.DataPoint(0, 0))
        Me.chartBestPracticesGaldaLor.Series.Add(New Dundas.Charting.WinControl.Series("Usable") With {.ChartType = "Column", .Color = System.Drawing.Color.MediumSeaGreen})
        Me.chartBestPracticesGaldaLor.Series("Usable").Points.Add(New Dundas.Charting.WinControl.DataPoint(0, 0))
        Me.chartBestPracticesGaldaLor.Series.Add(New Dundas.Charting.WinControl.Series("System") With {.ChartType = "Column", .Color = System.Drawing.Color.Orange})
        Me.chartBestPracticesGaldaLor.Series("System").Points.Add(New Dundas.Charting.WinControl.DataPoint(0, 0))
        Me.chartBestPracticesGaldaLor.Series.Add(New Dundas.Charting.WinControl.Series("Snapshot") With {.ChartType = "Column", .Color = System.Drawing.Color.Gold})
        Me.chartBestPracticesGaldaLor.Series("Snapshot").Points.Add(New Dundas.Charting.WinControl.DataPoint(0, 0))
        Me.chartBestPracticesGaldaLor.Series.Add(New Dundas.Charting.WinControl.Series("Net Usable") With {.ChartType = "Column", .Color = System.Drawing.Color.ForestGreen})
        Me.chartBestPracticesGaldaLor.Series("Net Usable").Points.Add(New Dundas.Charting.WinControl.DataPoint(0, 0))
        Me.chartBestPracticesGaldaLor.Location = New System.Drawing.Point(8, 20)
        Me.chartBestPracticesGaldaLor.Size = New System.Drawing.Size(444, 262)
        Me.chartBestPracticesGaldaLor.Name = "chartBestPracticesGaldaLor"
        Me.GroupBox4.Text = "Best Practices - Competition"
        Me.GroupBox4.Location = New System.Drawing.Point(478, 308)
        Me.GroupBox4.Size = New System.Drawing.Size(460, 290)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Controls.AddRange(New System.Windows.Forms.Control() {Me.chartBestPracticesCompetition})
        '
        'chartBestPracticesCompetition
        '
        Me.chartBestPracticesCompetition.ChartAreas.Add(New Dundas.Charting.WinControl.ChartArea() With {.Name = "Default"})
        Me.chartBestPracticesCompetition.Legends.Add(New Dundas.Charting.WinControl.Legend() With {.Name = "Default", .Enabled = True})
        Me.chartBestPracticesCompetition.Series.Add(New Dundas.Charting.WinControl.Series("Marketing") With {.ChartType = "Column", .Color = System.Drawing.Color.SteelBlue})
        Me.chartBestPracticesCompetition.Series("Marketing").Points.Add(New Dundas.Charting.WinControl.DataPoint(0, 0))
        Me.chartBestPracticesCompetition.Series.Add(New Dundas.Charting.WinControl.Series("Right Sized") With {.ChartType = "Column", .Color = System.Drawing.Color.LightSkyBlue})
        Me.chartBestPracticesCompetition.Series("Right Sized").Points.Add(New Dundas.Charting.WinControl.DataPoint(0, 0))
        Me.chartBestPracticesCompetition.Series.Add(New Dundas.Charting.WinControl.Series("Usable") With {.ChartType = "Column", .Color = System.Drawing.Color.MediumSeaGreen})
        Me.chartBestPracticesCompetition.Series("Usable").Points.Add(New Dundas.Charting.WinControl.DataPoint(0, 0))
        Me.chartBestPracticesCompetition.Series.Add(New Dundas.Charting.WinControl.Series("System") With {.ChartType = "Column", .Color = System.Drawing.Color.Orange})
        Me.chartBestPracticesCompetition.Series("System").Points.Add(New Dundas.Charting.WinControl.DataPoint(0, 0))
        Me.chartBestPracticesCompetition.Series.Add(New Dundas.Charting.WinControl.Series("Snapshot") With {.ChartType = "Column", .Color = System.Drawing.Color.Gold})
        Me.chartBestPracticesCompetition.Series("Snapshot").Points.Add(New Dundas.Charting.WinControl.DataPoint(0, 0))
        Me.chartBestPracticesCompetition.Series.Add(New Dundas.Charting.WinControl.Series("Net Usable") With {.ChartType = "Column", .Color = System.Drawing.Color.ForestGreen})
        Me.chartBestPracticesCompetition.Series("Net Usable").Points.Add(New Dundas.Charting.WinControl.DataPoint(0, 0))
        Me.chartBestPracticesCompetition.Location = New System.Drawing.Point(8, 20)
        Me.chartBestPracticesCompetition.Size = New System.Drawing.Size(444, 262)
        Me.chartBestPracticesCompetition.Name = "chartBestPracticesCompetition"
        Me.EfficiencyDay1BarCharts.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox1, Me.GroupBox2, Me.GroupBox3, Me.GroupBox4})
        Me.GroupBox5.Text = "Presales - GaldaLor"
        Me.GroupBox5.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox5.Size = New System.Drawing.Size(460, 290)
        Me.GroupBox5.Name = "GroupBox5"
        '
        'chartPreSalesGaldaLorNetUsableEfficiencyMarketing
        '
        Me.chartPreSalesGaldaLorNetUsableEfficiencyMarketing.ChartAreas.Add(New Dundas.Charting.WinControl.ChartArea() With {.Name = "Default"})
        Me.chartPreSalesGaldaLorNetUsableEfficiencyMarketing.Legends.Add(New Dundas.Charting.WinControl.Legend() With {.Name = "Default", .Enabled = False})
        Me.chartPreSalesGaldaLorNetUsableEfficiencyMarketing.Series.Add(New Dundas.Charting.WinControl.Series("Default") With {.ChartType = "Doughnut"})
        Me.chartPreSalesGaldaLorNetUsableEfficiencyMarketing.Series("Default").Points.Add(New Dundas.Charting.WinControl.DataPoint(0, 0))
        Me.chartPreSalesGaldaLorNetUsableEfficiencyMarketing.Series("Default").Points.Add(New Dundas.Charting.WinControl.DataPoint(0, 0))
        Me.chartPreSalesGaldaLorNetUsableEfficiencyMarketing.Location = New System.Drawing.Point(8, 40)
        Me.chartPreSalesGaldaLorNetUsableEfficiencyMarketing.Size = New System.Drawing.Size(220, 170)
        Me.chartPreSalesGaldaLorNetUsableEfficiencyMarketing.Name = "chartPreSalesGaldaLorNetUsableEfficiencyMarketing"
        '
        'gcPreSalesGaldaLorNetUsableEfficiencyMarketing
        '
        Me.gcPreSalesGaldaLorNetUsableEfficiencyMarketing.NumericIndicators.Add(New Dundas.Gauges.WinControl.NumericIndicator() With {.Name = "Indicator1", .FormatString = "N2"})
        Me.gcPreSalesGaldaLorNetUsableEfficiencyMarketing.Location = New System.Drawing.Point(58, 215)
        Me.gcPreSalesGaldaLorNetUsableEfficiencyMarketing.Size = New System.Drawing.Size(120, 60)
        Me.gcPreSalesGaldaLorNetUsableEfficiencyMarketing.Name = "gcPreSalesGaldaLorNetUsableEfficiencyMarketing"
        Me.Label8.Text = "Net Usable / Marketing (%)"
        Me.Label8.Location = New System.Drawing.Point(8, 20)
        Me.Label8.Size = New System.Drawing.Size(220, 18)
        Me.Label8.Name = "Label8"
        '
        'chartPreSalesGaldaLorNetUsableEfficiencyRightSized
        '
        Me.chartPreSalesGaldaLorNetUsableEfficiencyRightSized.ChartAreas.Add(New Dundas.Charting.WinControl.ChartArea() With {.Name = "Default"})
        Me.chartPreSalesGaldaLorNetUsableEfficiencyRightSized.Legends.Add(New Dundas.Charting.WinControl.Legend() With {.Name = "Default", .Enabled = False})
        Me.chartPreSalesGaldaLorNetUsableEfficiencyRightSized.Series.Add(New Dundas.Charting.WinControl.Series("Default") With {.ChartType = "Doughnut"})
        Me.chartPreSalesGaldaLorNetUsableEfficiencyRightSized.Series("Default").Points.Add(New Dundas.Charting.WinControl.DataPoint(0, 0))
        Me.chartPreSalesGaldaLorNetUsableEfficiencyRightSized.Series("Default").Points.Add(New Dundas.Charting.WinControl.DataPoint(0, 0))
        Me.chartPreSalesGaldaLorNetUsableEfficiencyRightSized.Location = New System.Drawing.Point(233, 40)
        Me.chartPreSalesGaldaLorNetUsableEfficiencyRightSized.Size = New System.Drawing.Size(220, 170)
        Me.chartPreSalesGaldaLorNetUsableEfficiencyRightSized.Name = "chartPreSalesGaldaLorNetUsableEfficiencyRightSized"
        '
        'gcPreSalesGaldaLorNetUsableEfficiencyRightSized
        '
        Me.gcPreSalesGaldaLorNetUsableEfficiencyRightSized.NumericIndicators.Add(New Dundas.Gauges.WinControl.NumericIndicator() With {.Name = "Indicator1", .FormatString = "N2"})
        Me.gcPreSalesGaldaLorNetUsableEfficiencyRightSized.Location = New System.Drawing.Point(283, 215)
        Me.gcPreSalesGaldaLorNetUsableEfficiencyRightSized.Size = New System.Drawing.Size(120, 60)
        Me.gcPreSalesGaldaLorNetUsableEfficiencyRightSized.Name = "gcPreSalesGaldaLorNetUsableEfficiencyRightSized"
        Me.Label9.Text = "Net Usable / Right Sized (%)"
        Me.Label9.Location = New System.Drawing.Point(233, 20)
        Me.Label9.Size = New System.Drawing.Size(220, 18)
        Me.Label9.Name = "Label9"
        Me.GroupBox5.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label8, Me.chartPreSalesGaldaLorNetUsableEfficiencyMarketing, Me.gcPreSalesGaldaLorNetUsableEfficiencyMarketing, Me.Label9, Me.chartPreSalesGaldaLorNetUsableEfficiencyRightSized, Me.gcPreSalesGaldaLorNetUsableEfficiencyRightSized})
        Me.GroupBox6.Text = "Presales - Competition"
        Me.GroupBox6.Location = New System.Drawing.Point(478, 8)
        Me.GroupBox6.Size = New System.Drawing.Size(460, 290)
        Me.GroupBox6.Name = "GroupBox6"
        '
        'chartPreSalesCompetitionNetUsableEfficiencyMarketing
        '
        Me.chartPreSalesCompetitionNetUsableEfficiencyMarketing.ChartAreas.Add(New Dundas.Charting.WinControl.ChartArea() With {.Name = "Default"})
        Me.chartPreSalesCompetitionNetUsableEfficiencyMarketing.Legends.Add(New Dundas.Charting.WinControl.Legend() With {.Name = "Default", .Enabled = False})
        Me.chartPreSalesCompetitionNetUsableEfficiencyMarketing.Series.Add(New Dundas.Charting.WinControl.Series("Default") With {.ChartType = "Doughnut"})
        Me.chartPreSalesCompetitionNetUsableEfficiencyMarketing.Series("Default").Points.Add(New Dundas.Charting.WinControl.DataPoint(0, 0))
        Me.chartPreSalesCompetitionNetUsableEfficiencyMarketing.Series("Default").Points.Add(New Dundas.Charting.WinControl.DataPoint(0, 0))
        Me.chartPreSalesCompetitionNetUsableEfficiencyMarketing.Location = New System.Drawing.Point(8, 40)
        Me.chartPreSalesCompetitionNetUsableEfficiencyMarketing.Size = New System.Drawing.Size(220, 170)
        Me.chartPreSalesCompetitionNetUsableEfficiencyMarketing.Name = "chartPreSalesCompetitionNetUsableEfficiencyMarketing"
        '
        'gcPreSalesCompetitionNetUsableEfficiencyMarketing
        '
        Me.gcPreSalesCompetitionNetUsableEfficiencyMarketing.NumericIndicators.Add(New Dundas.Gauges.WinControl.NumericIndicator() With {.Name = "Indicator1", .FormatString = "N2"})
        Me.gcPreSalesCompetitionNetUsableEfficiencyMarketing.Location = New System.Drawing.Point(58, 215)
        Me.gcPreSalesCompetitionNetUsableEfficiencyMarketing.Size = New System.Drawing.Size(120, 60)
        Me.gcPreSalesCompetitionNetUsableEfficiencyMarketing.Name = "gcPreSalesCompetitionNetUsableEfficiencyMarketing"
        Me.Label10.Text = "Net Usable / Marketing (%)"
        Me.Label10.Location = New System.Drawing.Point(8, 20)
        Me.Label10.Size = New System.Drawing.Size(220, 18)
        Me.Label10.Name = "Label10"
        '
        'chartPreSalesCompetitionNetUsableEfficiencyRightSized
        '
        Me.chartPreSalesCompetitionNetUsableEfficiencyRightSized.ChartAreas.Add(New Dundas.Charting.WinControl.ChartArea() With {.Name = "Default"})
        Me.chartPreSalesCompetitionNetUsableEfficiencyRightSized.Legends.Add(New Dundas.Charting.WinControl.Legend() With {.Name = "Default", .Enabled = False})
        Me.chartPreSalesCompetitionNetUsableEfficiencyRightSized.Series.Add(New Dundas.Charting.WinControl.Series("Default") With {.ChartType = "Doughnut"})
        Me.chartPreSalesCompetitionNetUsableEfficiencyRightSized.Series("Default").Points.Add(New Dundas.Charting.WinControl.DataPoint(0, 0))
        Me.chartPreSalesCompetitionNetUsableEfficiencyRightSized.Series("Default").Points.Add(New Dundas.Charting.WinControl.DataPoint(0, 0))
        Me.chartPreSalesCompetitionNetUsableEfficiencyRightSized.Location = New System.Drawing.Point(233, 40)
        Me.chartPreSalesCompetitionNetUsableEfficiencyRightSized.Size = New System.Drawing.Size(220, 170)
        Me.chartPreSalesCompetitionNetUsableEfficiencyRightSized.Name = "chartPreSalesCompetitionNetUsableEfficiencyRightSized"
        '
        'gcPreSalesCompetitionNetUsableEfficiencyRightSized
        '
        Me.gcPreSalesCompetitionNetUsableEfficiencyRightSized.NumericIndicators.Add(New Dundas.Gauges.WinControl.NumericIndicator() With {.Name = "Indicator1", .FormatString = "N2"})
        Me.gcPreSalesCompetitionNetUsableEfficiencyRightSized.Location = New System.Drawing.Point(283, 215)
        Me.gcPreSalesCompetitionNetUsableEfficiencyRightSized.Size = New System.Drawing.Size(120, 60)
        Me.gcPreSalesCompetitionNetUsableEfficiencyRightSized.Name = "gcPreSalesCompetitionNetUsableEfficiencyRightSized"
        Me.Label11.Text = "Net Usable / Right Sized (%)"
        Me.Label11.Location = New System.Drawing.Point(233, 20)
        Me.Label11.Size = New System.Drawing.Size(220, 18)
        Me.Label11.Name = "Label11"
        Me.GroupBox6.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label10, Me.chartPreSalesCompetitionNetUsableEfficiencyMarketing, Me.gcPreSalesCompetitionNetUsableEfficiencyMarketing, Me.Label11, Me.chartPreSalesCompetitionNetUsableEfficiencyRightSized, Me.gcPreSalesCompetitionNetUsableEfficiencyRightSized})
        Me.GroupBox7.Text = "Best Practices - GaldaLor"
        Me.GroupBox7.Location = New System.Drawing.Point(8, 308)
        Me.GroupBox7.Size = New System.Drawing.Size(460, 290)
        Me.GroupBox7.Name = "GroupBox7"
        '
        'chartBestPracticesGaldaLorNetUsableEfficiencyMarketing
        '
        Me.chartBestPracticesGaldaLorNetUsableEfficiencyMarketing.ChartAreas.Add(New Dundas.Charting.WinControl.ChartArea() With {.Name = "Default"})
        Me.chartBestPracticesGaldaLorNetUsableEfficiencyMarketing.Legends.Add(New Dundas.Charting.WinControl.Legend() With {.Name = "Default", .Enabled = False})
        Me.chartBestPracticesGaldaLorNetUsableEfficiencyMarketing.Series.Add(New Dundas.Charting.WinControl.Series("Default") With {.ChartType = "Doughnut"})
        Me.chartBestPracticesGaldaLorNetUsableEfficiencyMarketing.Series("Default").Points.Add(New Dundas.Charting.WinControl.DataPoint(0, 0))
        Me.chartBestPracticesGaldaLorNetUsableEfficiencyMarketing.Series("Default").Points.Add(New Dundas.Charting.WinControl.DataPoint(0, 0))
        Me.chartBestPracticesGaldaLorNetUsableEfficiencyMarketing.Location = New System.Drawing.Point(8, 40)
        Me.chartBestPracticesGaldaLorNetUsableEfficiencyMarketing.Size = New System.Drawing.Size(220, 170)
        Me.chartBestPracticesGaldaLorNetUsableEfficiencyMarketing.Name = "chartBestPracticesGaldaLorNetUsableEfficiencyMarketing"
        '
        'gcBestPracticesGaldaLorNetUsableEfficiencyMarketing
        '
        Me.gcBestPracticesGaldaLorNetUsableEfficiencyMarketing.NumericIndicators.Add(New Dundas.Gauges.WinControl.NumericIndicator() With {.Name = "Indicator1", .FormatString = "N2"})
        Me.gcBestPracticesGaldaLorNetUsableEfficiencyMarketing.Location = New System.Drawing.Point(58, 215)
        Me.gcBestPracticesGaldaLorNetUsableEfficiencyMarketing.Size = New System.Drawing.Size(120, 60)
        Me.gcBestPracticesGaldaLorNetUsableEfficiencyMarketing.Name = "gcBestPracticesGaldaLorNetUsableEfficiencyMarketing"
        Me.Label12.Text = "Net Usable / Marketing (%)"
        Me.Label12.Location = New System.Drawing.Point(8, 20)
        Me.Label12.Size = New System.Drawing.Size(220, 18)
        Me.Label12.Name = "Label12"
        '
        'chartBestPracticesGaldaLorNetUsableEfficiencyRightSized
        '
        Me.chartBestPracticesGaldaLorNetUsableEfficiencyRightSized.ChartAreas.Add(New Dundas.Charting.WinControl.ChartArea() With {.Name = "Default"})
        Me.chartBestPracticesGaldaLorNetUsableEfficiencyRightSized.Legends.Add(New Dundas.Charting.WinControl.Legend() With {.Name = "Default", .Enabled = False})
        Me.chartBestPracticesGaldaLorNetUsableEfficiencyRightSized.Series.Add(New Dundas.Charting.WinControl.Series("Default") With {.ChartType = "Doughnut"})
        Me.chartBestPracticesGaldaLorNetUsableEfficiencyRightSized.Series("Default").Points.Add(New Dundas.Charting.WinControl.DataPoint(0, 0))
        Me.chartBestPracticesGaldaLorNetUsableEfficiencyRightSized.Series("Default").Points.Add(New Dundas.Charting.WinControl.DataPoint(0, 0))
        Me.chartBestPracticesGaldaLorNetUsableEfficiencyRightSized.Location = New System.Drawing.Point(233, 40)
        Me.chartBestPracticesGaldaLorNetUsableEfficiencyRightSized.Size = New System.Drawing.Size(220, 170)
        Me.chartBestPracticesGaldaLorNetUsableEfficiencyRightSized.Name = "chartBestPracticesGaldaLorNetUsableEfficiencyRightSized"
        '
        'gcBestPracticesGaldaLorNetUsableEfficiencyRightSized
        '
        Me.gcBestPracticesGaldaLorNetUsableEfficiencyRightSized.NumericIndicators.Add(New Dundas.Gauges.WinControl.NumericIndicator() With {.Name = "Indicator1", .FormatString = "N2"})
        Me.gcBestPracticesGaldaLorNetUsableEfficiencyRightSized.Location = New System.Drawing.Point(283, 215)
        Me.gcBestPracticesGaldaLorNetUsableEfficiencyRightSized.Size = New System.Drawing.Size(120, 60)
        Me.gcBestPracticesGaldaLorNetUsableEfficiencyRightSized.Name = "gcBestPracticesGaldaLorNetUsableEfficiencyRightSized"
        Me.Label13.Text = "Net Usable / Right Sized (%)"
        Me.Label13.Location = New System.Drawing.Point(233, 20)
        Me.Label13.Size = New System.Drawing.Size(220, 18)
        Me.Label13.Name = "Label13"
        Me.GroupBox7.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label12, Me.chartBestPracticesGaldaLorNetUsableEfficiencyMarketing, Me.gcBestPracticesGaldaLorNetUsableEfficiencyMarketing, Me.Label13, Me.chartBestPracticesGaldaLorNetUsableEfficiencyRightSized, Me.gcBestPracticesGaldaLorNetUsableEfficiencyRightSized})
        Me.GroupBox9.Text = "Best Practices - Competition"
        Me.GroupBox9.Location = New System.Drawing.Point(478, 308)
        Me.GroupBox9.Size = New System.Drawing.Size(460, 290)
        Me.GroupBox9.Name = "GroupBox9"
        '
        'chartBestPracticesCompetitionNetUsableEfficiencyMarketing
        '
        Me.chartBestPracticesCompetitionNetUsableEfficiencyMarketing.ChartAreas.Add(New Dundas.Charting.WinControl.ChartArea() With {.Name = "Default"})
        Me.chartBestPracticesCompetitionNetUsableEfficiencyMarketing.Legends.Add(New Dundas.Charting.WinControl.Legend() With {.Name = "Default", .Enabled = False})
        Me.chartBestPracticesCompetitionNetUsableEfficiencyMarketing.Series.Add(New Dundas.Charting.WinControl.Series("Default") With {.ChartType = "Doughnut"})
        Me.chartBestPracticesCompetitionNetUsableEfficiencyMarketing.Series("Default").Points.Add(New Dundas.Charting.WinControl.DataPoint(0, 0))
        Me.chartBestPracticesCompetitionNetUsableEfficiencyMarketing.Series("Default").Points.Add(New Dundas.Charting.WinControl.DataPoint(0, 0))
        Me.chartBestPracticesCompetitionNetUsableEfficiencyMarketing.Location = New System.Drawing.Point(8, 40)
        Me.chartBestPracticesCompetitionNetUsableEfficiencyMarketing.Size = New System.Drawing.Size(220, 170)
        Me.chartBestPracticesCompetitionNetUsableEfficiencyMarketing.Name = "chartBestPracticesCompetitionNetUsableEfficiencyMarketing"
        '
        'gcBestPracticesCompetitionNetUsableEfficiencyMarketing
        '
        Me.gcBestPracticesCompetitionNetUsableEfficiencyMarketing.NumericIndicators.Add(New Dundas.Gauges.WinControl.NumericIndicator() With {.Name = "Indicator1", .FormatString = "N2"})
        Me.gcBestPracticesCompetitionNetUsableEfficiencyMarketing.Location = New System.Drawing.Point(58, 215)
        Me.gcBestPracticesCompetitionNetUsableEfficiencyMarketing.Size = New System.Drawing.Size(120, 60)
        Me.gcBestPracticesCompetitionNetUsableEfficiencyMarketing.Name = "gcBestPracticesCompetitionNetUsableEfficiencyMarketing"
        Me.Label14.Text = "Net Usable / Marketing (%)"
        Me.Label14.Location = New System.Drawing.Point(8, 20)
        Me.Label14.Size = New System.Drawing.Size(220, 18)
        Me.Label14.Name = "Label14"
        '
        'chartBestPracticesCompetitionNetUsableEfficiencyRightSized
        '
        Me.chartBestPracticesCompetitionNetUsableEfficiencyRightSized.ChartAreas.Add(New Dundas.Charting.WinControl.ChartArea() With {.Name = "Default"})
        Me.chartBestPracticesCompetitionNetUsableEfficiencyRightSized.Legends.Add(New Dundas.Charting.WinControl.Legend() With {.Name = "Default", .Enabled = False})
        Me.chartBestPracticesCompetitionNetUsableEfficiencyRightSized.Series.Add(New Dundas.Charting.WinControl.Series("Default") With {.ChartType = "Doughnut"})
        Me.chartBestPracticesCompetitionNetUsableEfficiencyRightSized.Series("Default").Points.Add(New Dundas.Charting.WinControl.DataPoint(0, 0))
        Me.chartBestPracticesCompetitionNetUsableEfficiencyRightSized.Series("Default").Points.Add(New Dundas.Charting.WinControl.DataPoint(0, 0))
        Me.chartBestPracticesCompetitionNetUsableEfficiencyRightSized.Location = New System.Drawing.Point(233, 40)
        Me.chartBestPracticesCompetitionNetUsableEfficiencyRightSized.Size = New System.Drawing.Size(220, 170)
        Me.chartBestPracticesCompetitionNetUsableEfficiencyRightSized.Name = "chartBestPracticesCompetitionNetUsableEfficiencyRightSized"
        '
        'gcBestPracticesCompetitionNetUsableEfficiencyRightSized
        '
        Me.gcBestPracticesCompetitionNetUsableEfficiencyRightSized.NumericIndicators.Add(New Dundas.Gauges.WinControl.NumericIndicator() With {.Name = "Indicator1", .FormatString = "N2"})
        Me.gcBestPracticesCompetitionNetUsableEfficiencyRightSized.Location = New System.Drawing.Point(283, 215)
        Me.gcBestPracticesCompetitionNetUsableEfficiencyRightSized.Size = New System.Drawing.Size(120, 60)
        Me.gcBestPracticesCompetitionNetUsableEfficiencyRightSized.Name = "gcBestPracticesCompetitionNetUsableEfficiencyRightSized"
        Me.Label15.Text = "Net Usable / Right Sized (%)"
        Me.Label15.Location = New System.Drawing.Point(233, 20)
        Me.Label15.Size = New System.Drawing.Size(220, 18)
        Me.Label15.Name = "Label15"
        Me.GroupBox9.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label14, Me.chartBestPracticesCompetitionNetUsableEfficiencyMarketing, Me.gcBestPracticesCompetitionNetUsableEfficiencyMarketing, Me.Label15, Me.chartBestPracticesCompetitionNetUsableEfficiencyRightSized, Me.gcBestPracticesCompetitionNetUsableEfficiencyRightSized})
        Me.EfficiencyDay1PieCharts.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox5, Me.GroupBox6, Me.GroupBox7, Me.GroupBox9})
        Me.lblNetUsableEfficiencyMarketing.Text = "Net Usable Efficiency (Marketing)"
        Me.lblNetUsableEfficiencyMarketing.Location = New System.Drawing.Point(16, 16)
        Me.lblNetUsableEfficiencyMarketing.Size = New System.Drawing.Size(300, 18)
        Me.lblNetUsableEfficiencyMarketing.Name = "lblNetUsableEfficiencyMarketing"
        Me.lblNetUsableEfficiencyRightSized.Text = "Net Usable Efficiency (Right Sized)"
        Me.lblNetUsableEfficiencyRightSized.Location = New System.Drawing.Point(16, 40)
        Me.lblNetUsableEfficiencyRightSized.Size = New System.Drawing.Size(300, 18)
        Me.lblNetUsableEfficiencyRightSized.Name = "lblNetUsableEfficiencyRightSized"
        Me.Chart1.ChartAreas.Add(New Dundas.Charting.WinControl.ChartArea() With {.Name = "Default"})
        Me.Chart1.Location = New System.Drawing.Point(16, 70)
        Me.Chart1.Size = New System.Drawing.Size(600, 300)
        Me.Chart1.Name = "Chart1"
        '
        'GaugeContainer1
        '
        Me.GaugeContainer1.NumericIndicators.Add(New Dundas.Gauges.WinControl.NumericIndicator() With {.Name = "Indicator1", .FormatString = "N2"})
        Me.GaugeContainer1.Location = New System.Drawing.Point(630, 70)
        Me.GaugeContainer1.Size = New System.Drawing.Size(150, 80)
        Me.GaugeContainer1.Name = "GaugeContainer1"
        '
        'GaugeContainer2
        '
        Me.GaugeContainer2.NumericIndicators.Add(New Dundas.Gauges.WinControl.NumericIndicator() With {.Name = "Indicator1", .FormatString = "N2"})
        Me.GaugeContainer2.Location = New System.Drawing.Point(790, 70)
        Me.GaugeContainer2.Size = New System.Drawing.Size(150, 80)
        Me.GaugeContainer2.Name = "GaugeContainer2"
        Me.gbCapacity.Text = "Capacity"
        Me.gbCapacity.Location = New System.Drawing.Point(16, 380)
        Me.gbCapacity.Size = New System.Drawing.Size(440, 220)
        Me.gbCapacity.Name = "gbCapacity"
        Me.gbCapacity.Controls.AddRange(New System.Windows.Forms.Control() {Me.gcCapacity, Me.gcLinearCapacity})
        '
        'gcCapacity
        '
        Me.gcCapacity.NumericIndicators.Add(New Dundas.Gauges.WinControl.NumericIndicator() With {.Name = "Indicator1", .FormatString = "N2"})
        Me.gcCapacity.Location = New System.Drawing.Point(8, 20)
        Me.gcCapacity.Size = New System.Drawing.Size(200, 190)
        Me.gcCapacity.Name = "gcCapacity"
        '
        'gcLinearCapacity
        '
        Me.gcLinearCapacity.NumericIndicators.Add(New Dundas.Gauges.WinControl.NumericIndicator() With {.Name = "Indicator1", .FormatString = "N2"})
        Me.gcLinearCapacity.Location = New System.Drawing.Point(216, 20)
        Me.gcLinearCapacity.Size = New System.Drawing.Size(216, 190)
        Me.gcLinearCapacity.Name = "gcLinearCapacity"
        Me.gbOperationalConfigurationSelections.Text = "Snapshot Reserve"
        Me.gbOperationalConfigurationSelections.Location = New System.Drawing.Point(470, 380)
        Me.gbOperationalConfigurationSelections.Size = New System.Drawing.Size(300, 220)
        Me.gbOperationalConfigurationSelections.Name = "gbOperationalConfigurationSelections"
        Me.gbOperationalConfigurationSelections.Controls.AddRange(New System.Windows.Forms.Control() {Me.gcKnobPctSnapShotReserve, Me.gcPctSnapShotReserve, Me.lblPctSnapShotReserveSymbol})
        '
        'gcKnobPctSnapShotReserve
        '
        Me.gcKnobPctSnapShotReserve.NumericIndicators.Add(New Dundas.Gauges.WinControl.NumericIndicator() With {.Name = "Indicator1", .FormatString = "N2"})
        Me.gcKnobPctSnapShotReserve.Location = New System.Drawing.Point(8, 20)
        Me.gcKnobPctSnapShotReserve.Size = New System.Drawing.Size(150, 150)
        Me.gcKnobPctSnapShotReserve.Name = "gcKnobPctSnapShotReserve"
        '
        'gcPctSnapShotReserve
        '
        Me.gcPctSnapShotReserve.NumericIndicators.Add(New Dundas.Gauges.WinControl.NumericIndicator() With {.Name = "Indicator1", .FormatString = "N2"})
        Me.gcPctSnapShotReserve.Location = New System.Drawing.Point(166, 60)
        Me.gcPctSnapShotReserve.Size = New System.Drawing.Size(90, 40)
        Me.gcPctSnapShotReserve.Name = "gcPctSnapShotReserve"
        Me.lblPctSnapShotReserveSymbol.Text = "%"
        Me.lblPctSnapShotReserveSymbol.Location = New System.Drawing.Point(260, 70)
        Me.lblPctSnapShotReserveSymbol.Size = New System.Drawing.Size(30, 18)
        Me.lblPctSnapShotReserveSymbol.Name = "lblPctSnapShotReserveSymbol"
        Me.EfficiencyOverTime.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblNetUsableEfficiencyMarketing, Me.lblNetUsableEfficiencyRightSized, Me.Chart1, Me.GaugeContainer1, Me.GaugeContainer2, Me.gbCapacity, Me.gbOperationalConfigurationSelections})
        Me.ButtonBar2.Dock = System.Windows.Forms.DockStyle.Top
        Me.ButtonBar2.Location = New System.Drawing.Point(0, 0)
        Me.ButtonBar2.Size = New System.Drawing.Size(952, 37)
        Me.ButtonBar2.Name = "ButtonBar2"
        Me.bbCollapseTree.Image = CType(resources.GetObject("bbCollapseTree.Image"), System.Drawing.Image)
        Me.bbCollapseTree.Index = 0
        Me.bbCollapseTree.MenuText = "Collapse All"
        Me.bbCollapseTree.Name = "bbCollapseTree"
        Me.bbCollapseTree.Parent = Me.ButtonBar2
        Me.bbCollapseTree.Text = "Collapse All"
        Me.bbExpandAll.Image = CType(resources.GetObject("bbExpandAll.Image"), System.Drawing.Image)
        Me.bbExpandAll.Index = 1
        Me.bbExpandAll.MenuText = "Expand All"
        Me.bbExpandAll.Name = "bbExpandAll"
        Me.bbExpandAll.Parent = Me.ButtonBar2
        Me.bbExpandAll.Text = "Expand All"
        Me.Label2.Text = "Search:"
        Me.Label2.Location = New System.Drawing.Point(8, 48)
        Me.Label2.Size = New System.Drawing.Size(60, 18)
        Me.Label2.Name = "Label2"
        Me.tbSearch.Location = New System.Drawing.Point(70, 45)
        Me.tbSearch.Size = New System.Drawing.Size(300, 20)
        Me.tbSearch.Name = "tbSearch"
        Me.clSearch.Text = "Search"
        Me.clSearch.Location = New System.Drawing.Point(380, 42)
        Me.clSearch.Size = New System.Drawing.Size(90, 26)
        Me.clSearch.Name = "clSearch"
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.tvAdHocCapacityVisualizer.ImageList = Me.ImageList1
        Me.tvAdHocCapacityVisualizer.Location = New System.Drawing.Point(8, 76)
        Me.tvAdHocCapacityVisualizer.Size = New System.Drawing.Size(936, 540)
        Me.tvAdHocCapacityVisualizer.Name = "tvAdHocCapacityVisualizer"
        Me.tvAdHocCapacityVisualizer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Specifications.Controls.AddRange(New System.Windows.Forms.Control() {Me.ButtonBar2, Me.Label2, Me.tbSearch, Me.clSearch, Me.tvAdHocCapacityVisualizer})
        Me.GroupBox10.Text = "Capacity"
        Me.GroupBox10.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox10.Size = New System.Drawing.Size(300, 300)
        Me.GroupBox10.Name = "GroupBox10"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape1, Me.RectangleShape2, Me.RectangleShape3, Me.RectangleShape4, Me.RectangleShape5, Me.RectangleShape6, Me.LineShape1})
        Me.RectangleShape1.FillColor = System.Drawing.Color.SteelBlue
        Me.RectangleShape1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape1.Location = New System.Drawing.Point(10, 10)
        Me.RectangleShape1.Size = New System.Drawing.Size(15, 16)
        Me.RectangleShape1.Name = "RectangleShape1"
        Me.Label7.Text = "Marketing"
        Me.Label7.Location = New System.Drawing.Point(35, 30)
        Me.Label7.Size = New System.Drawing.Size(250, 18)
        Me.Label7.Name = "Label7"
        Me.RectangleShape2.FillColor = System.Drawing.Color.LightSkyBlue
        Me.RectangleShape2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape2.Location = New System.Drawing.Point(10, 36)
        Me.RectangleShape2.Size = New System.Drawing.Size(15, 16)
        Me.RectangleShape2.Name = "RectangleShape2"
        Me.Label6.Text = "Right Sized"
        Me.Label6.Location = New System.Drawing.Point(35, 56)
        Me.Label6.Size = New System.Drawing.Size(250, 18)
        Me.Label6.Name = "Label6"
        Me.RectangleShape3.FillColor = System.Drawing.Color.MediumSeaGreen
        Me.RectangleShape3.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape3.Location = New System.Drawing.Point(10, 62)
        Me.RectangleShape3.Size = New System.Drawing.Size(15, 16)
        Me.RectangleShape3.Name = "RectangleShape3"
        Me.Label5.Text = "Usable"
        Me.Label5.Location = New System.Drawing.Point(35, 82)
        Me.Label5.Size = New System.Drawing.Size(250, 18)
        Me.Label5.Name = "Label5"
        Me.RectangleShape4.FillColor = System.Drawing.Color.Orange
        Me.RectangleShape4.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape4.Location = New System.Drawing.Point(10, 88)
        Me.RectangleShape4.Size = New System.Drawing.Size(15, 16)
        Me.RectangleShape4.Name = "RectangleShape4"
        Me.Label4.Text = "System"
        Me.Label4.Location = New System.Drawing.Point(35, 108)
        Me.Label4.Size = New System.Drawing.Size(250, 18)
        Me.Label4.Name = "Label4"
        Me.RectangleShape5.FillColor = System.Drawing.Color.Gold
        Me.RectangleShape5.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape5.Location = New System.Drawing.Point(10, 114)
        Me.RectangleShape5.Size = New System.Drawing.Size(15, 16)
        Me.RectangleShape5.Name = "RectangleShape5"
        Me.Label3.Text = "Snapshot"
        Me.Label3.Location = New System.Drawing.Point(35, 134)
        Me.Label3.Size = New System.Drawing.Size(250, 18)
        Me.Label3.Name = "Label3"
        Me.RectangleShape6.FillColor = System.Drawing.Color.ForestGreen
        Me.RectangleShape6.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape6.Location = New System.Drawing.Point(10, 140)
        Me.RectangleShape6.Size = New System.Drawing.Size(15, 16)
        Me.RectangleShape6.Name = "RectangleShape6"
        Me.Label1.Text = "Net Usable"
        Me.Label1.Location = New System.Drawing.Point(35, 160)
        Me.Label1.Size = New System.Drawing.Size(250, 18)
        Me.Label1.Name = "Label1"
        Me.LineShape1.X1 = 5 : Me.LineShape1.X2 = 290 : Me.LineShape1.Y1 = 170 : Me.LineShape1.Y2 = 170
        Me.LineShape1.Name = "LineShape1"
        Me.ShapeContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.GroupBox10.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label7, Me.Label6, Me.Label5, Me.Label4, Me.Label3, Me.Label1, Me.ShapeContainer1})
        Me.GroupBox11.Text = "Efficiency - Presales"
        Me.GroupBox11.Location = New System.Drawing.Point(318, 8)
        Me.GroupBox11.Size = New System.Drawing.Size(300, 300)
        Me.GroupBox11.Name = "GroupBox11"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape7, Me.RectangleShape8, Me.RectangleShape10, Me.RectangleShape11, Me.RectangleShape12, Me.RectangleShape13, Me.RectangleShape14, Me.RectangleShape15, Me.LineShape2})
        Me.RectangleShape7.FillColor = System.Drawing.Color.ForestGreen
        Me.RectangleShape7.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape7.Location = New System.Drawing.Point(10, 10)
        Me.RectangleShape7.Size = New System.Drawing.Size(15, 16)
        Me.RectangleShape7.Name = "RectangleShape7"
        Me.Label16.Text = "GaldaLor net usable"
        Me.Label16.Location = New System.Drawing.Point(35, 30)
        Me.Label16.Size = New System.Drawing.Size(250, 18)
        Me.Label16.Name = "Label16"
        Me.RectangleShape8.FillColor = System.Drawing.Color.Silver
        Me.RectangleShape8.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape8.Location = New System.Drawing.Point(10, 36)
        Me.RectangleShape8.Size = New System.Drawing.Size(15, 16)
        Me.RectangleShape8.Name = "RectangleShape8"
        Me.Label19.Text = "GaldaLor other"
        Me.Label19.Location = New System.Drawing.Point(35, 56)
        Me.Label19.Size = New System.Drawing.Size(250, 18)
        Me.Label19.Name = "Label19"
        Me.RectangleShape10.FillColor = System.Drawing.Color.Firebrick
        Me.RectangleShape10.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape10.Location = New System.Drawing.Point(10, 62)
        Me.RectangleShape10.Size = New System.Drawing.Size(15, 16)
        Me.RectangleShape10.Name = "RectangleShape10"
        Me.Label18.Text = "Competition net usable"
        Me.Label18.Location = New System.Drawing.Point(35, 82)
        Me.Label18.Size = New System.Drawing.Size(250, 18)
        Me.Label18.Name = "Label18"
        Me.RectangleShape11.FillColor = System.Drawing.Color.LightGray
        Me.RectangleShape11.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape11.Location = New System.Drawing.Point(10, 88)
        Me.RectangleShape11.Size = New System.Drawing.Size(15, 16)
        Me.RectangleShape11.Name = "RectangleShape11"
        Me.Label17.Text = "Competition other"
        Me.Label17.Location = New System.Drawing.Point(35, 108)
        Me.Label17.Size = New System.Drawing.Size(250, 18)
        Me.Label17.Name = "Label17"
        Me.RectangleShape12.FillColor = System.Drawing.Color.ForestGreen
        Me.RectangleShape12.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape12.Location = New System.Drawing.Point(10, 124)
        Me.RectangleShape12.Size = New System.Drawing.Size(15, 16)
        Me.RectangleShape12.Name = "RectangleShape12"
        Me.Label20.Text = "GaldaLor net usable"
        Me.Label20.Location = New System.Drawing.Point(35, 144)
        Me.Label20.Size = New System.Drawing.Size(250, 18)
        Me.Label20.Name = "Label20"
        Me.RectangleShape13.FillColor = System.Drawing.Color.Silver
        Me.RectangleShape13.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape13.Location = New System.Drawing.Point(10, 150)
        Me.RectangleShape13.Size = New System.Drawing.Size(15, 16)
        Me.RectangleShape13.Name = "RectangleShape13"
        Me.Label22.Text = "GaldaLor other"
        Me.Label22.Location = New System.Drawing.Point(35, 170)
        Me.Label22.Size = New System.Drawing.Size(250, 18)
        Me.Label22.Name = "Label22"
        Me.RectangleShape14.FillColor = System.Drawing.Color.Firebrick
        Me.RectangleShape14.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape14.Location = New System.Drawing.Point(10, 176)
        Me.RectangleShape14.Size = New System.Drawing.Size(15, 16)
        Me.RectangleShape14.Name = "RectangleShape14"
        Me.Label23.Text = "Competition net usable"
        Me.Label23.Location = New System.Drawing.Point(35, 196)
        Me.Label23.Size = New System.Drawing.Size(250, 18)
        Me.Label23.Name = "Label23"
        Me.RectangleShape15.FillColor = System.Drawing.Color.LightGray
        Me.RectangleShape15.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape15.Location = New System.Drawing.Point(10, 202)
        Me.RectangleShape15.Size = New System.Drawing.Size(15, 16)
        Me.RectangleShape15.Name = "RectangleShape15"
        Me.Label24.Text = "Competition other"
        Me.Label24.Location = New System.Drawing.Point(35, 222)
        Me.Label24.Size = New System.Drawing.Size(250, 18)
        Me.Label24.Name = "Label24"
        Me.LineShape2.X1 = 5 : Me.LineShape2.X2 = 290 : Me.LineShape2.Y1 = 232 : Me.LineShape2.Y2 = 232
        Me.LineShape2.Name = "LineShape2"
        Me.ShapeContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.GroupBox11.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label16, Me.Label19, Me.Label18, Me.Label17, Me.Label20, Me.Label22, Me.Label23, Me.Label24, Me.ShapeContainer2})
        Me.GroupBox12.Text = "Efficiency - Best Practices"
        Me.GroupBox12.Location = New System.Drawing.Point(628, 8)
        Me.GroupBox12.Size = New System.Drawing.Size(300, 300)
        Me.GroupBox12.Name = "GroupBox12"
        Me.ShapeContainer3.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape16, Me.RectangleShape17, Me.RectangleShape18, Me.RectangleShape19, Me.RectangleShape20, Me.RectangleShape21, Me.RectangleShape22, Me.RectangleShape23})
        Me.RectangleShape16.FillColor = System.Drawing.Color.ForestGreen
        Me.RectangleShape16.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape16.Location = New System.Drawing.Point(10, 10)
        Me.RectangleShape16.Size = New System.Drawing.Size(15, 16)
        Me.RectangleShape16.Name = "RectangleShape16"
        Me.Label25.Text = "GaldaLor net usable"
        Me.Label25.Location = New System.Drawing.Point(35, 30)
        Me.Label25.Size = New System.Drawing.Size(250, 18)
        Me.Label25.Name = "Label25"
        Me.RectangleShape17.FillColor = System.Drawing.Color.Silver
        Me.RectangleShape17.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape17.Location = New System.Drawing.Point(10, 36)
        Me.RectangleShape17.Size = New System.Drawing.Size(15, 16)
        Me.RectangleShape17.Name = "RectangleShape17"
        Me.Label26.Text = "GaldaLor other"
        Me.Label26.Location = New System.Drawing.Point(35, 56)
        Me.Label26.Size = New System.Drawing.Size(250, 18)
        Me.Label26.Name = "Label26"
        Me.RectangleShape18.FillColor = System.Drawing.Color.Firebrick
        Me.RectangleShape18.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape18.Location = New System.Drawing.Point(10, 62)
        Me.RectangleShape18.Size = New System.Drawing.Size(15, 16)
        Me.RectangleShape18.Name = "RectangleShape18"
        Me.Label27.Text = "Competition net usable"
        Me.Label27.Location = New System.Drawing.Point(35, 82)
        Me.Label27.Size = New System.Drawing.Size(250, 18)
        Me.Label27.Name = "Label27"
        Me.RectangleShape19.FillColor = System.Drawing.Color.LightGray
        Me.RectangleShape19.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape19.Location = New System.Drawing.Point(10, 88)
        Me.RectangleShape19.Size = New System.Drawing.Size(15, 16)
        Me.RectangleShape19.Name = "RectangleShape19"
        Me.Label28.Text = "Competition other"
        Me.Label28.Location = New System.Drawing.Point(35, 108)
        Me.Label28.Size = New System.Drawing.Size(250, 18)
        Me.Label28.Name = "Label28"
        Me.RectangleShape20.FillColor = System.Drawing.Color.ForestGreen
        Me.RectangleShape20.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape20.Location = New System.Drawing.Point(10, 124)
        Me.RectangleShape20.Size = New System.Drawing.Size(15, 16)
        Me.RectangleShape20.Name = "RectangleShape20"
        Me.Label29.Text = "GaldaLor net usable"
        Me.Label29.Location = New System.Drawing.Point(35, 144)
        Me.Label29.Size = New System.Drawing.Size(250, 18)
        Me.Label29.Name = "Label29"
        Me.RectangleShape21.FillColor = System.Drawing.Color.Silver
        Me.RectangleShape21.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape21.Location = New System.Drawing.Point(10, 150)
        Me.RectangleShape21.Size = New System.Drawing.Size(15, 16)
        Me.RectangleShape21.Name = "RectangleShape21"
        Me.Label30.Text = "GaldaLor other"
        Me.Label30.Location = New System.Drawing.Point(35, 170)
        Me.Label30.Size = New System.Drawing.Size(250, 18)
        Me.Label30.Name = "Label30"
        Me.RectangleShape22.FillColor = System.Drawing.Color.Firebrick
        Me.RectangleShape22.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape22.Location = New System.Drawing.Point(10, 176)
        Me.RectangleShape22.Size = New System.Drawing.Size(15, 16)
        Me.RectangleShape22.Name = "RectangleShape22"
        Me.Label31.Text = "Competition net usable"
        Me.Label31.Location = New System.Drawing.Point(35, 196)
        Me.Label31.Size = New System.Drawing.Size(250, 18)
        Me.Label31.Name = "Label31"
        Me.RectangleShape23.FillColor = System.Drawing.Color.LightGray
        Me.RectangleShape23.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.RectangleShape23.Location = New System.Drawing.Point(10, 202)
        Me.RectangleShape23.Size = New System.Drawing.Size(15, 16)
        Me.RectangleShape23.Name = "RectangleShape23"
        Me.Label32.Text = "Competition other"
        Me.Label32.Location = New System.Drawing.Point(35, 222)
        Me.Label32.Size = New System.Drawing.Size(250, 18)
        Me.Label32.Name = "Label32"
        Me.ShapeContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ShapeContainer3.Name = "ShapeContainer3"
        Me.GroupBox12.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label25, Me.Label26, Me.Label27, Me.Label28, Me.Label29, Me.Label30, Me.Label31, Me.Label32, Me.ShapeContainer3})
        Me.Label34.AutoSize = True
        Me.Label34.Name = "Label34"
        Me.Label35.AutoSize = True
        Me.Label35.Name = "Label35"
        Me.Label36.AutoSize = True
        Me.Label36.Name = "Label36"
        Me.Label37.AutoSize = True
        Me.Label37.Name = "Label37"
        Me.Label38.AutoSize = True
        Me.Label38.Name = "Label38"
        Me.Label39.AutoSize = True
        Me.Label39.Name = "Label39"
        Me.Label40.AutoSize = True
        Me.Label40.Name = "Label40"
        Me.Label41.AutoSize = True
        Me.Label41.Name = "Label41"
        Me.Label42.AutoSize = True
        Me.Label42.Name = "Label42"
        Me.Label43.AutoSize = True
        Me.Label43.Name = "Label43"
        Me.Label44.AutoSize = True
        Me.Label44.Name = "Label44"
        Me.Label45.AutoSize = True
        Me.Label45.Name = "Label45"
        Me.Label33.AutoSize = True
        Me.Label33.Name = "Label33"
        Me.Label49.AutoSize = True
        Me.Label49.Name = "Label49"
        Me.Label50.AutoSize = True
        Me.Label50.Name = "Label50"
        Me.Label51.AutoSize = True
        Me.Label51.Name = "Label51"
        Me.Label53.AutoSize = True
        Me.Label53.Name = "Label53"
        Me.Label54.AutoSize = True
        Me.Label54.Name = "Label54"
        Me.Label58.AutoSize = True
        Me.Label58.Name = "Label58"
        Me.Label57.AutoSize = True
        Me.Label57.Name = "Label57"
        Me.Label21.AutoSize = True
        Me.Label21.Name = "Label21"
        Me.Label56.AutoSize = True
        Me.Label56.Name = "Label56"
        Me.Label55.AutoSize = True
        Me.Label55.Name = "Label55"
        Me.Legend.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label34, Me.Label35, Me.Label36, Me.Label37, Me.Label38, Me.Label39, Me.Label40, Me.Label41, Me.Label42, Me.Label43, Me.Label44, Me.Label45, Me.Label33, Me.Label49, Me.Label50, Me.Label51, Me.Label53, Me.Label54, Me.Label58, Me.Label57, Me.Label21, Me.Label56, Me.Label55, Me.GroupBox10, Me.GroupBox11, Me.GroupBox12, Me.ShapeContainer4})
        Me.ShapeContainer4.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer4.Size = New System.Drawing.Size(1, 1)
        Me.ShapeContainer4.Name = "ShapeContainer4"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(960, 689)
        Me.Controls.Add(Me.tcResults)
        Me.Controls.Add(Me.ButtonBar1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmIndustryComparativeCapacityVisualizer"
        Me.Text = "Industry Comparative Capacity Visualizer"
    End Sub

    Friend WithEvents ButtonBar1 As ICreate.Controls.Bars.ButtonBar
    Friend WithEvents bbPrint As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbCancel As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents Specifications As System.Windows.Forms.TabPage
    Friend WithEvents ButtonBar2 As ICreate.Controls.Bars.ButtonBar
    Friend WithEvents clSearch As ICreate.Controls.Bars.CommandLink
    Friend WithEvents tbSearch As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tvAdHocCapacityVisualizer As System.Windows.Forms.TreeView
    Friend WithEvents bbCollapseTree As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbExpandAll As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents EfficiencyDay1BarCharts As System.Windows.Forms.TabPage
    Friend WithEvents tcResults As System.Windows.Forms.TabControl
    Friend WithEvents gbOperationalConfigurationSelections As System.Windows.Forms.GroupBox
    Friend WithEvents gcLinearCapacity As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents gcCapacity As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents Legend As System.Windows.Forms.TabPage
    Friend WithEvents gbCapacity As System.Windows.Forms.GroupBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents RectangleShape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RectangleShape6 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape5 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape4 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape12 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents RectangleShape18 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape17 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape16 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape15 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape14 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape13 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents RectangleShape19 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents RectangleShape22 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape21 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape20 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents RectangleShape8 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape7 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents gcPreSalesGaldaLorNetUsableEfficiencyRightSized As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents gcPreSalesGaldaLorNetUsableEfficiencyMarketing As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents lblNetUsableEfficiencyRightSized As System.Windows.Forms.Label
    Friend WithEvents lblNetUsableEfficiencyMarketing As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents gcPreSalesCompetitionNetUsableEfficiencyRightSized As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents gcPreSalesCompetitionNetUsableEfficiencyMarketing As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents gcBestPracticesCompetitionNetUsableEfficiencyRightSized As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents gcBestPracticesCompetitionNetUsableEfficiencyMarketing As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents gcBestPracticesGaldaLorNetUsableEfficiencyRightSized As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents gcBestPracticesGaldaLorNetUsableEfficiencyMarketing As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents ShapeContainer2 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents ShapeContainer3 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents EfficiencyOverTime As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents GaugeContainer2 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents GaugeContainer1 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents lblPctSnapShotReserveSymbol As System.Windows.Forms.Label
    Friend WithEvents gcPctSnapShotReserve As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents gcKnobPctSnapShotReserve As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents EfficiencyDay1PieCharts As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents ShapeContainer4 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents chartPreSalesGaldaLorNetUsableEfficiencyRightSized As Dundas.Charting.WinControl.Chart
    Friend WithEvents chartPreSalesCompetitionNetUsableEfficiencyMarketing As Dundas.Charting.WinControl.Chart
    Friend WithEvents chartPreSalesCompetitionNetUsableEfficiencyRightSized As Dundas.Charting.WinControl.Chart
    Friend WithEvents chartBestPracticesCompetitionNetUsableEfficiencyMarketing As Dundas.Charting.WinControl.Chart
    Friend WithEvents chartBestPracticesCompetitionNetUsableEfficiencyRightSized As Dundas.Charting.WinControl.Chart
    Friend WithEvents chartBestPracticesGaldaLorNetUsableEfficiencyMarketing As Dundas.Charting.WinControl.Chart
    Friend WithEvents chartBestPracticesGaldaLorNetUsableEfficiencyRightSized As Dundas.Charting.WinControl.Chart
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents RectangleShape23 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape11 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape10 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents chartPreSalesGaldaLorNetUsableEfficiencyMarketing As Dundas.Charting.WinControl.Chart
    Friend WithEvents chartPresalesGaldaLor As Dundas.Charting.WinControl.Chart
    Friend WithEvents chartBestPracticesCompetition As Dundas.Charting.WinControl.Chart
    Friend WithEvents chartBestPracticesGaldaLor As Dundas.Charting.WinControl.Chart
    Friend WithEvents chartPresalesCompetition As Dundas.Charting.WinControl.Chart
    Friend WithEvents Chart1 As Dundas.Charting.WinControl.Chart
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
End Class
