Imports com.galdalor.pelnevan.synergy.pluginAPI
Imports com.galdalor.pelnevan.synergy.widgets.WorkBenchFramework
Imports com.galdalor.pelnevan.synergy.database
Imports com.galdalor.pelnevan.synergy.common
Imports com.galdalor.pelnevan.synergy.widgets.gaugeCommon
Imports System.Xml
Imports Dundas.Charting.WinControl
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmAdvancedCapacityVisualizer
    Inherits com.galdalor.pelnevan.synergy.pluginAPI.SynergyForm

    ''' <summary>
    ''' Private, so only this class can reach it, including its other partial files; like every
    ''' field declared here it holds Nothing until something assigns it, and the class carries the
    ''' DesignerGenerated attribute, so the Windows Forms designer may rewrite hand edits to these
    ''' declarations.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents CapacityAllocations As System.Windows.Forms.TabPage
    Friend WithEvents gcMaximumCapacity As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents gcNetUsable As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents lblNet As System.Windows.Forms.Label
    Friend WithEvents gcCapacity As Dundas.Gauges.WinControl.GaugeContainer
    ''' <summary>
    ''' The Dundas Chart draws only the series and data points placed in its Series collection;
    ''' points must be cleared or replaced before new values are added, or earlier values stay in
    ''' the chart alongside the new ones.
    ''' </summary>
    Friend WithEvents chartDriveAllocations As Dundas.Charting.WinControl.Chart
    ''' <summary>
    ''' TabControl2 holds the tree's Workbench page and the provisioning view pages; the same
    ''' collection rule applies, so a view page missing from TabPages keeps its list views alive but
    ''' never shown.
    ''' </summary>
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents Workbench As System.Windows.Forms.TabPage
    Friend WithEvents FlexibleProvisioningView As System.Windows.Forms.TabPage
    Friend WithEvents lblAggregates As System.Windows.Forms.Label
    ''' <summary>
    ''' A ListViewItem can belong to only one ListView at a time, and adding an item already owned
    ''' by another list throws an ArgumentException, so showing the same record in two lists needs
    ''' two separate items.
    ''' </summary>
    Friend WithEvents lvAggregates As System.Windows.Forms.ListView
    Friend WithEvents lblTraditionalVols As System.Windows.Forms.Label
    Friend WithEvents lvTraditionalVols As System.Windows.Forms.ListView
    Friend WithEvents lblFlexVols As System.Windows.Forms.Label
    Friend WithEvents lvFlexVols As System.Windows.Forms.ListView
    Friend WithEvents LUNProvisioningView As System.Windows.Forms.TabPage
    Friend WithEvents lblLUNs As System.Windows.Forms.Label
    Friend WithEvents lvLUNs As System.Windows.Forms.ListView
    Friend WithEvents lblMetaLUNs As System.Windows.Forms.Label
    Friend WithEvents lvMetaLUNs As System.Windows.Forms.ListView
    Friend WithEvents ButtonBar2 As ICreate.Controls.Bars.ButtonBar
    ''' <summary>
    ''' TreeView offers CollapseAll and ExpandAll; expanding every node of a large tree can redraw
    ''' many times unless BeginUpdate and EndUpdate surround the change.
    ''' </summary>
    Friend WithEvents bbCollapseTree As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbExpandAll As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents DiskDriveProvisioningView As System.Windows.Forms.TabPage
    ''' <summary>
    ''' The disk-drive view pairs a Label with a ListView for each of the SATA, SAS and Fibre
    ''' Channel drive types; the label text and the list contents are independent, so any count
    ''' shown in a label has to be set whenever that list changes.
    ''' </summary>
    Friend WithEvents lblSATADiskDrives As System.Windows.Forms.Label
    Friend WithEvents lvSATADiskDrives As System.Windows.Forms.ListView
    Friend WithEvents lblSASDiskDrives As System.Windows.Forms.Label
    Friend WithEvents lvSASDiskDrives As System.Windows.Forms.ListView
    Friend WithEvents lblFibreChannelDiskDrives As System.Windows.Forms.Label
    Friend WithEvents lvFibreChannelDiskDrives As System.Windows.Forms.ListView
    ''' <summary>
    ''' A plain Label; any hot-spare total it shows is whatever text code last wrote to it, and
    ''' nothing recomputes it when the disk lists or the tree change.
    ''' </summary>
    Friend WithEvents lblTotalHotSpares As System.Windows.Forms.Label

    ''' <summary>
    ''' Holds a System.Xml DOM document; being private, only members of this class can read or
    ''' replace it, and it is Nothing until loaded or assigned, so reading it before then raises a
    ''' NullReferenceException.
    ''' </summary>
    Private xmlSynergyDB As XmlDocument

#Region "Data Model"
    ''' <summary>
    ''' Private reference to an AdvancedCapacityData instance, reachable from every partial file of
    ''' this class; it is Nothing until assigned, so any member that reads it before assignment
    ''' fails with a NullReferenceException, and replacing it leaves any objects still tied to the
    ''' old instance pointing there.
    ''' </summary>
    Private acDataModel As AdvancedCapacityData

#End Region

End Class
