Imports com.galdalor.pelnevan.synergy.pluginAPI
Imports com.galdalor.pelnevan.synergy.commonforms
Imports System.Xml
Imports System.Xml.XPath
Imports com.galdalor.pelnevan.synergy.database
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Math
Imports Dundas.Gauges.WinControl.AnnotationCollection
Imports System.Drawing.Printing

Partial Public Class frmAdHocCapacityVisualizer
    Inherits SynergyForm

#Region "Member Declaration"

    ''' <summary>
    ''' Sets up the capacity-sizing window's inputs, as part of the form class. initializeForm
    ''' builds the designer controls and then runs Populate_Controls. Populate_Controls reads the
    ''' computational base from the application profile, makes the linear gauge pointers draggable
    ''' in whole steps, and seeds snapshot reserve, hot spares and drives per RAID group in both the
    ''' gauges and their spin boxes. It then copies each gauge's scale limits onto its spin box so
    ''' both kinds of input share one range, and loads the vendor list from the Synergy XML. The
    ''' shared arrays hold fixed groups of RAID type constants, and the Friend WithEvents fields are
    ''' the form's controls.
    ''' </summary>
    Private Shared ReadOnly EMC_RAID_TYPES As String() = {EMC_RAID_0, EMC_RAID_1, EMC_RAID_10,
                                                          EMC_RAID_3, EMC_RAID_5, EMC_RAID_6}
    Private Shared ReadOnly GALDALOR_RAID_TYPES As String() = {GALDALOR_RAID_4, GALDALOR_RAID_DP}

    Private Shared ReadOnly GALDALOR_RAID_MIRROR_TYPES As String() = {GALDALOR_RAID_4_MIRROR, GALDALOR_RAID_DP_MIRROR}

    Private WithEvents n As frmAdHocCapacityVisualizerPrint = New frmAdHocCapacityVisualizerPrint()
    Private bDisableUpdateSpecs As Boolean = False
#End Region

    ''' <summary>
    ''' Only passes the plugin and optional data root to the base form; all control setup happens in
    ''' initializeForm.
    ''' </summary>
    Public Sub New(plugin As pluginAPI.SynergyPlugin, Optional mpSource As pluginAPI.MyPortfolioDataRootNode = Nothing)
        MyBase.New(plugin, mpSource)

    End Sub

    ''' <summary>
    ''' InitializeComponent must run first, because Populate_Controls reads and writes the
    ''' designer-created controls, which are Nothing until then.
    ''' </summary>
    Protected Overrides Sub initializeForm()
        InitializeComponent()
        Populate_Controls()
    End Sub

    Private Sub Populate_Controls()

        ' Layout stays suspended until the ResumeLayout at the end, so the many property changes
        ' below don't each trigger a relayout.
        Me.SuspendLayout()

        ' The profile value is held as Object, so the comparison with 1000 is late-bound; any
        ' value other than 1000, such as 1024 or an unset value, falls through to base 2.
        Dim nComputationalBase As Object = myPlugin.getApplicationProfileInteger("nComputationalBase")

        If nComputationalBase = 1000 Then
            rbBase10.Checked = True
        Else
            rbBase2.Checked = True
        End If

        ' Interactive lets the user drag the pointer, and snapping with an interval of 1 keeps it
        ' on whole numbers, so the spare count is always an integer.
        gcLinearHotSpares.LinearGauges("Default").Pointers("Default").Interactive = True
        gcLinearHotSpares.LinearGauges("Default").Pointers("Default").SnappingEnabled = True
        gcLinearHotSpares.LinearGauges("Default").Pointers("Default").SnappingInterval = 1

        ' Same whole-step dragging for drives per RAID group.
        gcLinearDrivesPerRAIDGroup.LinearGauges("Default").Pointers("Default").Interactive = True
        gcLinearDrivesPerRAIDGroup.LinearGauges("Default").Pointers("Default").SnappingEnabled = True
        gcLinearDrivesPerRAIDGroup.LinearGauges("Default").Pointers("Default").SnappingInterval = 1

        'Set some defaults now. 

        'These are for calculations
        nUpDnPctSnapShotReserve.Value = 20
        ' The knob mirrors the spin box; its value is a Double while NumericUpDown holds a
        ' Decimal, hence the conversion.
        gcKnobPctSnapShotReserve.CircularGauges("Default").Knobs("Default").Value = CDbl(nUpDnPctSnapShotReserve.Value)
        ' The hot-spare default is written to three places (spin box, numeric indicator and linear
        ' pointer), and nothing here links them, so they are set by hand to the same value.
        nUpDnHotSpares.Value = 1
        gcTotalHotSpares.NumericIndicators("Indicator1").Value = 1
        gcLinearHotSpares.LinearGauges("Default").Pointers("Default").Value = 1
        ' These defaults are set while the spin boxes still have their default 0 to 100 range; the
        ' sync call below may narrow that range, and a NumericUpDown moves its Value into a new
        ' Minimum or Maximum that excludes it.
        nUpDnDrivesPerRAIDGroup.Value = 16
        gcLinearDrivesPerRAIDGroup.LinearGauges("Default").Pointers("Default").Value = 16

        ' Must follow the gauge setup above, since it reads the gauge scale limits.
        SyncNumericUpDownControlLimits()

        ' The tooltip lists the minimum drive counts for each RAID type as help text only; nothing
        ' in this method enforces them.
        ToolTip1.SetToolTip(cbRAIDType, "In order to build a RAID group, a minimum" & vbCrLf & _
               "number of disk drives must be allocated." & vbCrLf & vbCrLf & _
               "GaldaLor Supported RAID:" & vbCrLf & _
               "RAID-4   Dedicated parity disk drive using 2 or more disk drives." & vbCrLf & _
               "RAID-DP  Dedicated superset parity disk drive of RAID-4 using 3 or more disk drives." & vbCrLf & vbCrLf & _
               "EMC Supported RAID:" & vbCrLf & _
               "RAID-0   Data striped across 3 to 16 disk drives." & vbCrLf & _
               "RAID-1   Mirrored pairs of two disk drives." & vbCrLf & _
               "RAID-1/0 Data Mirrored then striped across 4 or more disk drives." & vbCrLf & _
               "RAID-3   Independent data access on 5 or 9 disk drives with dedicated parity disk drive." & vbCrLf & _
               "RAID-5   Independent data access on three to 16 data drives using striped parity." & vbCrLf & _
               "RAID-6   Striped set across 4 or more disk drives with dual distributed parity.")

        ' Worked example of the stated formula: 500 GB in base 10 is 500 × 1000000000 /
        ' 1073741824, or about 465.66 GB in base 2.
        ToolTip1.SetToolTip(pbComputationalBaseHelp, _
                "Synergy uses the following simple formula to convert from Base 10 to Base 2:" & vbCrLf & vbCrLf & "Base 2 Capacity GB = (Base 10 Capacity GB) * 1000000000) / 1073741824" & _
                vbCrLf & vbCrLf & "1073741824 = 1024 * 1024 * 1024" & vbCrLf & vbCrLf & "For further reading on this topic, check out these web sites:" & _
                vbCrLf & "http://en.wikipedia.org/wiki/Binary_numeral_system" & _
                vbCrLf & "http://www.diskview.com/disk-size-discrepancy.htm" & _
                vbCrLf & "http://www.wiebetech.com/whitepapers/BillionEqualBillion.pdf")

        'Vendors
        Dim arrNodes As XmlNodeList
        ' Each vendor node from the Synergy XML is wrapped in a SynergyDataItem, so the combo
        ' keeps the node itself and not just its text.
        Dim xmlDocument As XmlDocument = GetSynergyXML(False)
        arrNodes = GetVendors(xmlDocument)
        ' Clearing first keeps a second call from adding duplicate vendors.
        cbVendor.Items.Clear()
        Dim node As XmlNode
        For Each node In arrNodes
            cbVendor.Items.Add(New SynergyDataItem(node, Nothing))
        Next
        ' Assumes at least one vendor node was found; on an empty list, setting index 0 throws
        ' ArgumentOutOfRangeException. Moving from no selection to the first item also raises the
        ' combo's SelectedIndexChanged.
        cbVendor.SelectedIndex = 0

        Me.ResumeLayout()

    End Sub

    ''' <summary>
    ''' Copies the minimum and maximum of each gauge's default scale onto its paired spin box, so a
    ''' typed value can never go beyond what the gauge can show. The Double scale limits are
    ''' converted to Decimal to match NumericUpDown. For example, if the drives-per-group scale ran
    ''' from 2 to 16, typing 20 would be clamped to 16.
    ''' </summary>
    Private Sub SyncNumericUpDownControlLimits()
        nUpDnHotSpares.Minimum = CType(gcLinearHotSpares.LinearGauges("Default").Scales("Default").Minimum, Decimal)
        nUpDnHotSpares.Maximum = CType(gcLinearHotSpares.LinearGauges("Default").Scales("Default").Maximum, Decimal)

        nUpDnDrivesPerRAIDGroup.Minimum = CType(gcLinearDrivesPerRAIDGroup.LinearGauges("Default").Scales("Default").Minimum, Decimal)
        nUpDnDrivesPerRAIDGroup.Maximum = CType(gcLinearDrivesPerRAIDGroup.LinearGauges("Default").Scales("Default").Maximum, Decimal)

        nUpDnPctSnapShotReserve.Minimum = CType(gcKnobPctSnapShotReserve.CircularGauges("Default").Scales("Default").Minimum, Decimal)
        nUpDnPctSnapShotReserve.Maximum = CType(gcKnobPctSnapShotReserve.CircularGauges("Default").Scales("Default").Maximum, Decimal)
    End Sub

    '===================================================================================
    ' METHOD: NumericUpDownContentsSelect
    ' Selects ALL contents of a NumericUpDown box
    '===================================================================================
    Private Sub NumericUpDownContentsSelect(ByRef objNumericUpDown As System.Windows.Forms.NumericUpDown)
        objNumericUpDown.Select(0, objNumericUpDown.ToString.Length)
    End Sub

End Class
