' Drives the capacity and sizing plug-in forms through their controls and checks the figures they
' display, with the arithmetic traced in comments. NullOwner is a remoting proxy for the host
' interface. Its Started method creates a plug-in and starts it against a new proxy. A copy to My
' Portfolio is round-tripped through XML and kept in the shared Copied field. Later steps pass
' Copied to a form's (plugin, data) constructor to check that saved choices give the same results
' again. Copied holds only the latest copy, so each test reads it right after its own copy click.
Imports System.Runtime.Remoting.Messaging
Imports com.galdalor.pelnevan.synergy.pluginAPI
Imports com.galdalor.pelnevan.synergy.plugins.deduplicationVisualizer
Imports com.galdalor.pelnevan.synergy.plugins.performanceSizingTools

' Host stand-in for the capacity plug-ins: keeps what is copied to My Portfolio (saved as XML and
' read back), answers every other call with Nothing (zero for a number).
Friend Class NullOwner
    Inherits System.Runtime.Remoting.Proxies.RealProxy
    ''' <summary>
    ''' Shared across proxies and tests. Every copy call overwrites it.
    ''' </summary>
    Public Shared Copied As MyPortfolioDataRootNode
    Public Sub New()
        MyBase.New(GetType(ISynergyPluginOwner))
    End Sub
    Public Overrides Function Invoke(msg As IMessage) As IMessage
        Dim m = CType(msg, IMethodCallMessage)
        If m.MethodName = "copyDataToMyPortfolio" Then
            Dim doc As New Xml.XmlDocument()
            ' Rebuilding the node from its XML means a reopened form sees only what survives
            ' serialisation, not the live objects of the first form.
            doc.LoadXml(CType(m.Args(0), MyPortfolioNode).toXML())
            Copied = MyPortfolioNodeFactory.Instance.createNodeFromXmlDocument(doc)
        End If
        ' Value-type return types get a default instance, for example 0 for Integer or False for
        ' Boolean, rather than Nothing. Void is excluded, so a call without a result gets Nothing.
        Dim rt = CType(m.MethodBase, Reflection.MethodInfo).ReturnType
        Return New ReturnMessage(If(rt.IsValueType AndAlso rt IsNot GetType(Void), Activator.CreateInstance(rt), Nothing), Nothing, 0, Nothing, m)
    End Function
    ''' <summary>
    ''' The New constraint lets one helper create any plug-in type. Starting it gives the plug-in a
    ''' host to call before any of its forms is opened.
    ''' </summary>
    Public Shared Function Started(Of T As {SynergyPlugin, New})() As T
        Dim p As New T()
        p.startPlugin(CType(New NullOwner().GetTransparentProxy(), ISynergyPluginOwner))
        Return p
    End Function
End Class

' 017: each sizing tool opens its own page form from the main window's link.
Public Class PerformanceSizingToolsTests
    <Fact>
    Public Sub EachToolOpensItsOwnForm()
        Dim forms As SynergyForm() = {NullOwner.Started(Of ExchangeSizingTool)().openNewForm(),
                                      NullOwner.Started(Of DatabaseSizingTool)().openNewForm(),
                                      NullOwner.Started(Of CIFSSizingTool)().openNewForm(),
                                      NullOwner.Started(Of CustomApplicationsSizingToolPlugin)().openNewForm()}
        ' Type names are compared in array order, so each plug-in must build its own form class.
        Assert.Equal({"frmPerformanceSizingExchange", "frmPerformanceSizingDatabase", "frmPerformanceSizingCIFS", "frmPerformanceSizingCustomApplications"},
                     forms.Select(Function(f) f.GetType().Name))
        ' These forms were never shown or wrapped in Using, so they are disposed here.
        For Each f In forms : f.Dispose() : Next
    End Sub
End Class

' 005: data sizes by type give the size after deduplication and the share saved.
Public Class DeduplicationVisualizerTests
    ''' <summary>
    ''' The order here is the order Calc fills the gauges in: tb(0) goes to VMware, tb(2) to
    ''' database, tb(5) to e-mail PSTs and tb(8) to engineering archivals.
    ''' </summary>
    Private Shared ReadOnly Gauges As String() = {"gcVMware", "gcGeoseismic", "gcDatabase", "gcHomeDirs", "gcCIFSShares",
                                                  "gcEmailPSTs", "gcMixedEnterpriseData", "gcDocumentArchivals", "gcEngineeringArchivals"}

    ''' <summary>
    ''' Exactly nine values are expected, one per gauge, since tb is indexed 0 to 8. Recalculate is
    ''' then run so the labels reflect the values just set.
    ''' </summary>
    Private Shared Function Calc(ParamArray tb() As Double) As frmDeDupulicationVisualizer
        Dim f As New frmDeDupulicationVisualizer(New DeduplicationVisualizerPlugin())
        For i = 0 To 8
            C(f, Gauges(i)).NumericIndicators.Item("Indicator1").Value = tb(i)
        Next
        CallPrivate(f, "Recalculate")
        Return f
    End Function

    <Fact>
    Public Sub SavingFollowsEachDataTypesFactor()
        ' 100 TB VMware (entered by clicking its gauge) keeps 30, 10 TB database 4.5, 50 TB e-mail 35,
        ' 20 TB engineering 15: 84.5 of 180 TB left, 53 % saved.
        Using f = Calc(0, 0, 10, 0, 0, 50, 0, 0, 20)
            ' The number entry form that opens after a click on the VMware gauge is answered with
            ' the keys 1, 0, 0 and OK, which enters 100.
            WhenShown(Of com.galdalor.pelnevan.synergy.commonForms.frmEnterNumber)(Sub(n)
                                                                                    For Each k In {"bt1", "bt0", "bt0", "btOK"} : Click(C(n, k)) : Next
                                                                                End Sub)
            Click(C(f, "gcVMware"))
            ' 10 TB of database data keeping 4.5 TB is a factor of 0.45. The total before is 100 +
            ' 10 + 50 + 20 = 180.
            Assert.Equal("4.5", C(f, "lblDatabaseTB").Text)
            Assert.Equal("180 TB", C(f, "lblBeforeTB").Text)
            Assert.Equal("84.5 TB", C(f, "lblAfterTB").Text)
            ' The saved share is (180 - 84.5) / 180 = 53.06 %, shown as a whole number.
            Assert.Equal("53 %", C(f, "lblTotalStorageSavedPercent").Text)
        End Using
    End Sub

    <Fact>
    Public Sub NoDataHidesTheResult()
        ' With every size zero there is no total to take a share of, so 0 % is shown and the
        ' capacity chart is hidden.
        Using f = Calc(0, 0, 0, 0, 0, 0, 0, 0, 0)
            Assert.Equal("0 %", C(f, "lblTotalStorageSavedPercent").Text)
            Assert.False(C(f, "chartCapacity").Visible)
        End Using
    End Sub
End Class

' 030: the industry comparison fills its bars, efficiency gauges and pies when it opens.
Public Class IndustryComparativeCapacityVisualizerTests
    <Fact>
    Public Sub OpeningShowsTheComparisonFigures()
        Using f As New com.galdalor.pelnevan.synergy.plugins.industryComparativeCapacityVisualizer.frmIndustryComparativeCapacityVisualizer(
                New com.galdalor.pelnevan.synergy.plugins.industryComparativeCapacityVisualizer.IndustryComparativeCapacityVisualizerPlugin())
            f.Show()
            ' No inputs are set before the form is shown, so these figures are the ones the form
            ' fills on opening.
            Assert.Equal(8.66, C(f, "chartBestPracticesGaldaLor").Series("Net Usable").Points(0).YValues(0))
            Assert.Equal(51.57, Math.Round(C(f, "gcBestPracticesGaldaLorNetUsableEfficiencyMarketing").NumericIndicators("Indicator1").Value, 2))
            Dim pie = C(f, "chartBestPracticesCompetitionNetUsableEfficiencyRightSized").Series("Default")
            ' The two slices of the pie add up to 100.
            Assert.Equal({62.5, 37.5}, {pie.Points(0).YValues(0), pie.Points(1).YValues(0)})
        End Using
    End Sub
End Class

' 036: capacity and drive choice give a platform and its disk counts; the report prints.
Public Class CapacityWizardTests
    ''' <summary>
    ''' After the capacity is set, two Next clicks reach the platform list. The caller continues
    ''' from that step.
    ''' </summary>
    Private Shared Function Wizard(ByVal tb As Integer) As Form
        Dim f As New com.galdalor.pelnevan.synergy.plugins.capacityWizard.frmCapacityWizard(New com.galdalor.pelnevan.synergy.plugins.capacityWizard.CapacityWizardPlugin())
        f.Show()
        C(f, "gcCapacity").NumericIndicators("Indicator1").Value = tb
        Click(C(f, "clNextStep")) : Click(C(f, "clNextStep"))
        Return f
    End Function

    ''' <summary>
    ''' The figures are read in a fixed order: data, parity, spare and total disks, then raw TB.
    ''' </summary>
    Private Shared Function Disks(ByVal f As Form) As Double()
        Return {"gcStep5DataDisks", "gcStep5ParityDisks", "gcStep5SpareDisks", "gcStep5TotalDisks", "gcStep5Raw"}.Select(Function(g) CDbl(C(f, g).NumericIndicators("Indicator1").Value)).ToArray()
    End Function

    <Fact>
    Public Sub GaldaLorPlatformGivesDualParityDisksAndPrintsTheReport()
        Using f = Wizard(50)
            Assert.Equal("GaldaLor.FAS3040", C(f, "lbPlatforms").Text)
            Click(C(f, "clNextStep")) : Click(C(f, "clNextStep")) : Click(C(f, "clNextStep"))
            ' 300 GB FC drives (272 right-sized): 203 data, 2 x 15 parity, 9 spares, 72.6 TB raw
            Assert.Equal({203, 30, 9, 242, 72.6}, Disks(f))
            ' The disk counts add up: 203 + 30 + 9 = 242, the total that the report must state.
            Assert.Equal("49.69 TB", C(f, "lblNetUsable").Text)
            Dim report As String = Nothing
            ' The print form is handled as soon as it appears: its text is captured, then the form
            ' is closed.
            WhenShown(Of com.galdalor.pelnevan.synergy.plugins.capacityWizard.frmCapacityWizardPrint)(Sub(p)
                                                                                                      report = C(p, "tbNumbers").Text
                                                                                                      p.Close()
                                                                                                  End Sub)
            Click(C(f, "clPrintResults"))
            Assert.Contains("Total Disks: 242", report)
        End Using
    End Sub

    <Fact>
    Public Sub CopiedResultReopensWithItsChoices()
        ' The plug-in is started on a NullOwner, so the copy button reaches copyDataToMyPortfolio
        ' and fills Copied.
        Dim plugin = NullOwner.Started(Of com.galdalor.pelnevan.synergy.plugins.capacityWizard.CapacityWizardPlugin)()
        Using f As New com.galdalor.pelnevan.synergy.plugins.capacityWizard.frmCapacityWizard(plugin)
            f.Show()
            C(f, "gcCapacity").NumericIndicators("Indicator1").Value = 50
            ' Five Next clicks reach the results step, so the copy includes the platform and disk
            ' counts.
            For i = 1 To 5 : Click(C(f, "clNextStep")) : Next
            Click(C(f, "clCopyToMyPortfolio"))
        End Using
        ' The second form is built from the copy alone. The same platform and disks prove that the
        ' choices are restored from the saved data.
        Using f As New com.galdalor.pelnevan.synergy.plugins.capacityWizard.frmCapacityWizard(plugin, NullOwner.Copied)
            f.Show()
            Assert.Equal("GaldaLor.FAS3040", C(f, "lbPlatforms").Text)
            Assert.Equal({203, 30, 9, 242, 72.6}, Disks(f))
        End Using
    End Sub

    <Fact>
    Public Sub EmcPlatformGivesRaid5ParityAndSpares()
        Using f = Wizard(20)
            Dim lb As ListBox = C(f, "lbPlatforms")
            ' Selecting the other platform by its exact text replaces the one the wizard proposed.
            lb.SelectedIndex = lb.FindStringExact("EMC.CLARiiON-CX500")
            Click(C(f, "clNextStep")) : Click(C(f, "clNextStep"))
            ' 500 GB SATA: parity = ceil(50 / 7), spares = ceil(58 / 30)
            Assert.Equal({50, 8, 2, 60, 30}, Disks(f))
        End Using
    End Sub

    <Fact>
    Public Sub CapacityNoPlatformMeetsIsRefused()
        Using f = Wizard(400)
            ' At 400 TB the platform list is empty, the warning shows, and Next is disabled, so
            ' the wizard cannot go on without a platform.
            Assert.Equal(0, C(f, "lbPlatforms").Items.Count)
            Assert.True(C(f, "pbNoPlatformFoundWarning").Visible)
            Assert.False(C(f, "clNextStep").Enabled)
        End Using
    End Sub
End Class

' 023: shelves, disks and ratios give the VTL's RAID groups, usable capacity and tapes.
Public Class VTLCapacityTests
    <Fact>
    Public Sub ShelvesAndDisksGiveUsableCapacityAndTapes()
        Dim plugin = NullOwner.Started(Of VTLCapacityPlugin.VTLCapacityPlugin)()
        Using f As New VTLCapacityPlugin.frmVTLCapacity(plugin)
            f.Show()
            C(f, "cbDiskMod").SelectedIndex = 2      ' 500 GB: logical disks of 2000 \ 500 + 1 = 5 disks
            C(f, "cbTapeModel").SelectedIndex = 2    ' LTO-3, 400 GB
            C(f, "nUpDnNumShelves").Value = 2        ' 28 disks, 1 spare
            C(f, "nUpDnCustCompr").Value = 3
            ' 27 disks: three 4+1 and three 3+1 groups = 21 data disks, 10.5 TB less 5 %
            Assert.Equal({3.0, 3.0}, {C(f, "gcRgLargeNum").NumericIndicators("Indicator1").Value, C(f, "gcRgSmallNum").NumericIndicators("Indicator1").Value})
            ' 10.5 × 0.95 = 9.975, shown as 9.98. Compression of 2:1 and 3:1 gives 19.95 and
            ' 29.925, shown as 29.93.
            Assert.Equal({"9.98", "19.95", "29.93"}, {C(f, "lblVal1to1").Text, C(f, "lblVal2to1").Text, C(f, "lblValCustTo1").Text})
            Assert.Equal({"24", "48"}, {C(f, "lblNumTapes1to1").Text, C(f, "lblNumTapes2to1").Text})
            ' The copy is taken before the spare count changes, so the reopened form must show the
            ' first set of figures.
            Click(C(f, "bbCopyToMyPortfolio"))
            ' 3 spares leave 25 disks: five full 4+1 groups, none split into smaller ones
            C(f, "nUpDnHotSpares").Value = 3
            Assert.Equal({5.0, 0.0}, {C(f, "gcRgLargeNum").NumericIndicators("Indicator1").Value, C(f, "gcRgSmallNum").NumericIndicators("Indicator1").Value})
            ' Five 4+1 groups give 20 data disks of 500 GB: 10 TB less 5 % = 9.50.
            Assert.Equal("9.50", C(f, "lblVal1to1").Text)
        End Using
        ' the copy in My Portfolio reopens with the same choices and figures
        Using f As New VTLCapacityPlugin.frmVTLCapacity(plugin, NullOwner.Copied)
            f.Show()
            Assert.Equal({"9.98", "29.93", "24"}, {C(f, "lblVal1to1").Text, C(f, "lblValCustTo1").Text, C(f, "lblNumTapes1to1").Text})
        End Using
    End Sub
End Class

' 011: bandwidth, latency, loss and size give the transfer times.
Public Class SnapCalcWizardTests
    <Fact>
    Public Sub BandwidthLatencyAndLossGiveTransferTimes()
        Dim plugin = NullOwner.Started(Of com.galdalor.pelnevan.synergy.plugins.SnapCalcWizard.SnapCalcWizardPlugin)()
        Using f As New com.galdalor.pelnevan.synergy.plugins.SnapCalcWizard.frmSnapCalcWizard(plugin)
            f.Show()
            C(f, "rbCustomBandwidthType").Checked = True
            C(f, "nudStartingBandwidthMbps").Value = 100D      ' 12.5 MB/s
            C(f, "rbWindowSize7MB").Checked = True             ' 7 MB over 10 ms: 698.1632 MB/s, read at once
            Assert.Equal(698.1632D, C(f, "nudLatencyMBps").Value)
            C(f, "nudDatasetSize").Value = 10D                 ' 10 GB = 10240 MB
            ' Six Next clicks reach the step where the time and throughput gauges are filled.
            For i = 1 To 6 : Click(C(f, "clNextStep")) : Next
            Dim t = Function(g As String) CDbl(C(f, g).NumericIndicators("Indicator1").Value)
            ' 10240 / 12.5 = 819.2 s; with 0.01 % loss the rate is 12.69 MB/s: 807.2 s
            Assert.Equal({13.0, 39.2}, {t("gcTimeIgnoringPacketlossMinutes"), Math.Round(t("gcTimeIgnoringPacketlossSeconds"), 1)})
            Assert.Equal(12.69, Math.Round(t("gcThroughputWithPacketlossMBps"), 2))
            ' 10240 MB at the unrounded loss rate takes about 807.2 s, which is 13 minutes and
            ' 27.2 seconds.
            Assert.Equal({13.0, 27.2}, {t("gcTimeWithPacketlossMinutes"), Math.Round(t("gcTimeWithPacketlossSeconds"), 1)})
            Assert.Equal("Transfer Size = 10 GB", C(f, "lblTransferSize").Text)
            Click(C(f, "clCopyToMyPortfolio"))
            ' The dataset size is saved as text in a nodeTransferSize child of UserSelections.
            ' Single fails if that node is missing or doubled.
            Assert.Equal("10 GB", NullOwner.Copied.UserSelections.Children.Cast(Of MyPortfolioNode)().Single(Function(n) n.NodeType = "nodeTransferSize").TextData)
        End Using
        ' reopened from My Portfolio, the saved choices give the same results again
        Using f As New com.galdalor.pelnevan.synergy.plugins.SnapCalcWizard.frmSnapCalcWizard(plugin, NullOwner.Copied)
            ' This form is never shown, so the results must be computed from the copied selections
            ' while the form is being built.
            Assert.Equal(12.69, Math.Round(CDbl(C(f, "gcThroughputWithPacketlossMBps").NumericIndicators("Indicator1").Value), 2))
            Assert.Equal("Transfer Size = 10 GB", C(f, "lblTransferSize").Text)
        End Using
    End Sub
End Class
