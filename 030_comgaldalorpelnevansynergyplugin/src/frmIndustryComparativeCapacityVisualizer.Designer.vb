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
