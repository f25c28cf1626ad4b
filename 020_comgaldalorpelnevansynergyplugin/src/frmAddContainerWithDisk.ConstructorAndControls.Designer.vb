Partial Class frmAddContainerWithDisk
    Inherits System.Windows.Forms.Form

    Friend WithEvents btOK As System.Windows.Forms.Button
    Friend WithEvents btCancel As System.Windows.Forms.Button

    Public Sub New()
        AcknowledgedNameWarning = False
        NameWarningText = "Enter a valid name for this object." & vbCrLf & "Valid characters (a-z)(A-Z)(0-9)"
        AcknowledgedMixedDriveTypes = False
        MixedCapacityWarningText = "Mixing multiple disk drive models is permitted," & vbCrLf & _
            "so long as the interface is the same." & vbCrLf & vbCrLf & _
            "Be aware that when calculating the capacity of a disk" & vbCrLf & _
            "drive within the RAID group, the disk drive type of the" & vbCrLf & _
            "smallest capacity will be used as the basis." & vbCrLf & _
            "This may result in a configuration that is not able" & vbCrLf & _
            "to realize its full capacity potential." & vbCrLf & vbCrLf & _
            "Be aware that mixing disk drive models of different speeds" & vbCrLf & _
            "may dampen the maximum performance potential of the configuration."
        AcknowledgedLowDriveQuantity = False
        LowDriveQuantityWarningText = "In order to build a RAID group, a minimum" & vbCrLf & _
            "number of disk drives must be allocated." & vbCrLf & vbCrLf & _
            "GaldaLor Supported RAID:" & vbCrLf & _
            "RAID-4   Dedicated parity disk drive using 2 or more disk drives." & vbCrLf & _
            "RAID-DP  Dedicated superset parity disk drive of RAID-4 using 3 or more disk drives." & vbCrLf & vbCrLf & _
            "EMC Supported RAID:" & vbCrLf & _
            "RAID-0   Data striped across 3 to 16 disk drives." & vbCrLf & _
            "RAID-1   Mirrored pairs of two disk drives." & vbCrLf & _
            "RAID-1/0 Data Mirrored then striped across 4 or more disk drives." & vbCrLf & _
            "RAID-3   Independent data access on 5 or 9 disk drives with dedicated parity disk drive." & vbCrLf & _
            "RAID-5   Independent data access on three to 16 data drives using striped parity." & vbCrLf & vbCrLf & _
            "More disk drives are requires before this" & vbCrLf & _
            "RAID group can be added to the configuration."
        InitializeComponent()
    End Sub

    Friend WithEvents gbContainer As System.Windows.Forms.GroupBox
    Friend WithEvents tbContainerName As System.Windows.Forms.TextBox
    Friend WithEvents lblCurrentPlatformFilter As System.Windows.Forms.Label
    Friend WithEvents lblContainerTypeFilter As System.Windows.Forms.Label
    Friend WithEvents lblModeFilter As System.Windows.Forms.Label
    Friend WithEvents lblAvailableDisk As System.Windows.Forms.Label
    Friend WithEvents clUnAllocate As ICreate.Controls.Bars.CommandLink
    Friend WithEvents clAllocate As ICreate.Controls.Bars.CommandLink
    Friend WithEvents lblUnAllocate As System.Windows.Forms.Label
    Friend WithEvents lblAllocate As System.Windows.Forms.Label
    Friend WithEvents gbContainerAttributes As System.Windows.Forms.GroupBox
    Friend WithEvents cbRoot As System.Windows.Forms.CheckBox
    Friend WithEvents gbOperationalConfigurationSelections As System.Windows.Forms.GroupBox
    Friend WithEvents gbDrivesPerRAIDGroup As System.Windows.Forms.GroupBox
    Friend WithEvents clDrivesPerRAIDGroupDown As ICreate.Controls.Bars.CommandLink
    Friend WithEvents clDrivesPerRAIDGroupUP As ICreate.Controls.Bars.CommandLink
    Friend WithEvents gcLinearDrivesPerRAIDGroup As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents gcDrivesPerRAIDGroup As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents clDiskQuantityDown As ICreate.Controls.Bars.CommandLink
    Friend WithEvents clDiskQuantityUp As ICreate.Controls.Bars.CommandLink
    Friend WithEvents gcLinearDiskQuantity As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents gcDiskQuantity As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents lblPctFSReserve As System.Windows.Forms.Label
    Friend WithEvents gcPctFSReserve As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents lblPctFSReserveSymbol As System.Windows.Forms.Label
    Friend WithEvents lblRAIDType As System.Windows.Forms.Label
    Friend WithEvents cbRAIDType As System.Windows.Forms.ComboBox
    Friend WithEvents gbPctSnapShotReserve As System.Windows.Forms.GroupBox
    Friend WithEvents clDefaultSnapshotReserve As ICreate.Controls.Bars.CommandLink
    Friend WithEvents lblPctSnapShotReserveSymbol As System.Windows.Forms.Label
    Friend WithEvents gcPctSnapShotReserve As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents gcKnobPctSnapShotReserve As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents cbParentContainer As System.Windows.Forms.ComboBox
    Friend WithEvents lbAllocatedDisk As System.Windows.Forms.ListBox
    Friend WithEvents lbAvailableDisk As System.Windows.Forms.ListBox
    Friend WithEvents gbDiskQuantity As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents clResetDiskQuantity As ICreate.Controls.Bars.CommandLink
    Friend WithEvents lblCurrentSpindles As System.Windows.Forms.Label
    Friend WithEvents lbContainerName As System.Windows.Forms.Label
    Friend WithEvents lbParentContainer As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblMaxSpindles As System.Windows.Forms.Label
    Friend WithEvents clMaximizeDiskQuantity As ICreate.Controls.Bars.CommandLink
    Friend WithEvents lblVendorFilter As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents gbAvailableDisk As System.Windows.Forms.GroupBox
    Friend WithEvents gbAllocatedDisk As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents gbDriveAllocations As System.Windows.Forms.GroupBox
    Friend WithEvents lblTotalDataDrives As System.Windows.Forms.Label
    Friend WithEvents lblTotalDrives As System.Windows.Forms.Label
    Friend WithEvents lblTotalHotSpares As System.Windows.Forms.Label
    Friend WithEvents lblTotalParityDrives As System.Windows.Forms.Label
    Friend WithEvents gcTotalDataDrives As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents gcTotalDrives As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents gcTotalParityDrives As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents gcTotalHotSpares As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents gcNetUsable As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents lblNet As System.Windows.Forms.Label
    Friend WithEvents pbMixedCapacityWarning As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents pbLowDriveQuantityWarning As System.Windows.Forms.PictureBox
End Class
