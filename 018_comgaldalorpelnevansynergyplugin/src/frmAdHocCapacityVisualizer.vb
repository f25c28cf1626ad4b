Imports com.galdalor.pelnevan.synergy.commonForms
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports com.galdalor.pelnevan.synergy.plugins.adHocCapacityVisualizer.My.Resources
Imports System.IO

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmAdHocCapacityVisualizer
    Inherits com.galdalor.pelnevan.synergy.pluginAPI.SynergyForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents gcNetUsableEfficiencyMarketing As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents gcNetUsableEfficiencyRightSized As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents lblEffRightSizedNetUsable As System.Windows.Forms.Label
    Friend WithEvents lblEffMarketingNetUsable As System.Windows.Forms.Label
    Friend WithEvents lblEffMarketingSymbol As System.Windows.Forms.Label
    Friend WithEvents lblPercentRightSized As System.Windows.Forms.Label
    Friend WithEvents lblEffRightSizedSymbol As System.Windows.Forms.Label
    Friend WithEvents cbOperatingSystem As System.Windows.Forms.ComboBox
    Friend WithEvents lblOperatingSystem As System.Windows.Forms.Label
    Friend WithEvents lblSNIA As System.Windows.Forms.Label
    Friend WithEvents lblGaldaLor As System.Windows.Forms.Label
    Friend WithEvents pbComputationalBaseHelp As System.Windows.Forms.PictureBox
    Friend WithEvents tcSnapshotMirroring As System.Windows.Forms.TabControl
    Friend WithEvents Snapshot As System.Windows.Forms.TabPage
    Friend WithEvents Mirroring As System.Windows.Forms.TabPage
    Friend WithEvents lblPctSnapShotReserve As System.Windows.Forms.Label
    Friend WithEvents layoutSelections As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents layoutOrderConfigRight As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents layoutCompBase As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents layoutOrderConfig As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents layoutOrderConfigLeft As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents layoutDiskAllocations As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents layoutCalculations As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents layoutCapacity As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pnlMirrorSeparator As System.Windows.Forms.Panel
    Friend WithEvents pnlNetUsableSeparator As System.Windows.Forms.Panel
    Friend WithEvents pnlDiskTotalSeparator As System.Windows.Forms.Panel
    Friend WithEvents layoutForm As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents layoutEfficiency As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents layoutMarketing As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents layoutMarketingPercent As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents layoutRightSized As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents layoutRightSizedPercent As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents layoutAllocations As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents layoutOperationalConfig As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents layoutHotSpares As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents layoutDisksPerGroup As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents layoutMirroring As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents layoutSnapshot As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents layoutSnapshotLeft As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents layoutSnapshotMiddle As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblUnitUsable As System.Windows.Forms.Label
    Friend WithEvents lblUnitRightSized As System.Windows.Forms.Label
    Friend WithEvents lblUnitMarketingRaw As System.Windows.Forms.Label
    Friend WithEvents lblUnitNetUsable As System.Windows.Forms.Label
    Friend WithEvents lblUnitSmartCopy As System.Windows.Forms.Label
    Friend WithEvents lblUnitSystem As System.Windows.Forms.Label
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal held between Minimum and Maximum, and assigning a value
    ''' outside that range throws ArgumentOutOfRangeException. Code that sets it from stored or
    ''' computed data has to clamp the value first or catch the exception. Converting it to Integer
    ''' rounds to the nearest even number on a .5 tie, so 2.5 becomes 2.
    ''' </summary>
    Friend WithEvents nUpDnPctSnapShotReserve As System.Windows.Forms.NumericUpDown
    Friend WithEvents layoutHotSparesTop As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents nUpDnHotSpares As System.Windows.Forms.NumericUpDown
    Friend WithEvents layoutDisksPerGroupTop As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents nUpDnDrivesPerRAIDGroup As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' Label1 is used under this name as it stands.
    ''' </summary>
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' The CommandLink fields sit alongside the matching NumericUpDown and gauge fields for the
    ''' same setting. Each link is a separate control with its own events.
    ''' </summary>
    Friend WithEvents clPctSnapshotReserve As ICreate.Controls.Bars.CommandLink
    Friend WithEvents clDrivesPerRAIDGroup As ICreate.Controls.Bars.CommandLink
    Friend WithEvents clHotSpares As ICreate.Controls.Bars.CommandLink

#Region " Member Data "

    ''' <summary>
    ''' Dim at class level declares a private instance field. StringToPrint starts as Nothing and
    ''' DrivesPerShelf as 0, and they keep those values until some member assigns them.
    ''' </summary>
    Dim StringToPrint As String
    ''' <summary>
    ''' Any arithmetic that divides by DrivesPerShelf will fail while it is still 0 (for example, 24
    ''' drives / 0 per shelf). Integer division raises DivideByZeroException, while / on Integer
    ''' operands returns Double Infinity.
    ''' </summary>
    Dim DrivesPerShelf As Integer

    Dim sr As IO.StreamWriter

    ''' <summary>
    ''' mpOriginalData holds a reference to a portfolio root node, and it is Nothing until it is
    ''' assigned. Because it is a reference, changes made through it reach the same object everyone
    ''' else holding that reference sees, unless a copy is made first.
    ''' </summary>
    Private mpOriginalData As pluginAPI.MyPortfolioDataRootNode

#End Region
#Region " Tab Control Properties "

    ''' <summary>
    ''' An Integer field starts at 0, which is also the index of the first TabPage. Until it is
    ''' assigned, this field cannot be told apart from a deliberate choice of the first tab.
    ''' </summary>
    Private intSnapshotMirroringEnabledTabNdx As Integer

#End Region
#Region " Vendor Specific Properties/Constants "

    ''' <summary>
    ''' Set of standard EMC RAID Types
    ''' </summary>
    Private Const EMC_RAID_0 As String = "RAID-0"
    ''' <summary>
    ''' Set of standard EMC RAID Types
    ''' </summary>
    Private Const EMC_RAID_1 As String = "RAID-1"
    ''' <summary>
    ''' Set of standard EMC RAID Types
    ''' </summary>
    Private Const EMC_RAID_10 As String = "RAID-1/0"
    ''' <summary>
    ''' Set of standard EMC RAID Types
    ''' </summary>
    Private Const EMC_RAID_3 As String = "RAID-3"
    ''' <summary>
    ''' Set of standard EMC RAID Types
    ''' </summary>
    Private Const EMC_RAID_5 As String = "RAID-5"
    ''' <summary>
    ''' Set of standard EMC RAID Types
    ''' </summary>
    Private Const EMC_RAID_6 As String = "RAID-6"

    ''' <summary>
    ''' Name of GaldaLor RAID Array
    ''' </summary>
    Private Const GALDALOR_RAID_4 As String = "RAID-4"

    ''' <summary>
    ''' Name of GaldaLor RAID Array
    ''' </summary>
    Private Const GALDALOR_RAID_DP As String = "RAID-DP"
    ''' <summary>
    ''' Name of GaldaLor mirrored RAID Array
    ''' </summary>
    Private Const GALDALOR_RAID_4_MIRROR As String = "RAID-4 + RAID-1 (SyncMirror)"
    ''' <summary>
    ''' Name of GaldaLor mirrored RAID Array
    ''' </summary>
    Private Const GALDALOR_RAID_DP_MIRROR As String = "RAID-DP + RAID-1 (SyncMirror)"

#End Region
#Region " Import Unmanaged Functions "

    ''' <summary>
    ''' Declare statements in a class default to Public access. Auto selects the Unicode or ANSI
    ''' entry point and string marshalling for the platform. Each device context that GetDC returns
    ''' must be handed back with ReleaseDC for the same window, or the DC stays allocated. Passing
    ''' IntPtr.Zero asks for the DC of the whole screen.
    ''' </summary>
    Declare Auto Function GetDC Lib "user32.dll" _
        Alias "GetDC" (ByVal hWnd As IntPtr) As IntPtr
    ''' <summary>
    ''' CreateCompatibleBitmap returns an HBITMAP in the colour format of the DC it is given, sized
    ''' width by height in pixels, and IntPtr.Zero on failure. The bitmap is a GDI object owned by
    ''' the caller and is freed with DeleteObject. It has to be created before the DC it came from
    ''' is released.
    ''' </summary>
    Declare Auto Function CreateCompatibleBitmap Lib "gdi32.dll" _
       Alias "CreateCompatibleBitmap" (ByVal hDC As IntPtr, _
       ByVal width As Integer, ByVal height As Integer) As IntPtr
    ''' <summary>
    ''' What the return value of SendMessage means depends on the message sent. The call blocks
    ''' until the target window's procedure has handled the message. lParam is declared as a 32-bit
    ''' Integer here, so callers pass values of that width.
    ''' </summary>
    Declare Auto Function SendMessage Lib "user32.dll" _
        Alias "SendMessage" (ByVal hWnd As IntPtr, ByVal msg As Integer, _
        ByVal wParam As IntPtr, ByVal lParam As Integer) As IntPtr
    ''' <summary>
    ''' ReleaseDC returns 1 when the DC was released and 0 otherwise. hWnd must be the same handle
    ''' that was passed to the matching GetDC call.
    ''' </summary>
    Declare Auto Function ReleaseDC Lib "user32.dll" _
        Alias "ReleaseDC" (ByVal hWnd As IntPtr, _
        ByVal hDC As IntPtr) As IntPtr

#End Region

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base class dispose always runs, even when disposing the
        ' components container throws.
        Try
            ' disposing is False when the finalizer calls Dispose, and managed objects must not be
            ' touched on that path. components is Nothing when the form registered no components,
            ' so the Nothing check avoids a NullReferenceException.
            If disposing AndAlso components IsNot Nothing Then
                ' Disposing the container disposes every component registered in it, so components
                ' added to it don't need to be disposed one by one.
                components.Dispose()
            End If
        Finally
            ' The base Form dispose releases the window handle and the child controls. It runs
            ' last so that the components above are released while the form still exists.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
