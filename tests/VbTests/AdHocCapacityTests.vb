Imports com.galdalor.pelnevan.synergy.plugins.adHocCapacityVisualizer

' 018: vendor, OS, platform, drive, shelves and RAID settings give the capacity figures.
Public Class AdHocCapacityTests
    Private Shared Function Num(f As Form, gauge As String) As Double
        Return Math.Round(CType(C(f, gauge), Dundas.Gauges.WinControl.GaugeContainer).NumericIndicators("Indicator1").Value, 3)
    End Function

    Private Shared Sub Pick(f As Form, combo As String, text As String)
        Dim cb As ComboBox = C(f, combo)
        cb.SelectedIndex = cb.FindStringExact(text)
    End Sub

    <Fact>
    Public Sub FiguresFollowTheSelectionsAndReopenFromMyPortfolio()
        Dim plugin = NullOwner.Started(Of AdHocCapacityVisualizerPlugin)()
        Using f As New frmAdHocCapacityVisualizer(plugin, Nothing)
            f.Show()
            Pick(f, "cbVendor", "GaldaLor")
            Pick(f, "cbOperatingSystem", "GaldaLor OS 7.3")
            Pick(f, "cbPlatform", "FAS2050")
            Pick(f, "cbQtyShelves", "2")
            ' 2 shelves of 20 X279A drives (300 GB, right-sized 272 GB), 1 spare, RAID-DP groups of 16:
            ' 3 groups, 6 parity, 33 data; base 2: 33 * 272 / 1024 usable, 10 % system, 20 % snapshot.
            Assert.Equal({40, 6, 33, 12, 10.625, 8.766, 0.877, 1.578, 6.311},
                         {"gcTotalDrives", "gcTotalParityDrives", "gcTotalDataDrives", "gcMarketing", "gcRightSized", "gcUsable", "gcOSFSReserve", "gcSnapshot", "gcNetUsable"}.Select(Function(g) Num(f, g)))
            ' The print dialog's tree holds one copy of the results however often it is opened.
            For i = 1 To 2
                WhenShown(Of frmAdHocCapacityVisualizerPrint)(Sub(p) p.Close())
                Click(C(f, "bbPrint"))
            Next
            Assert.Equal(1, CType(C(C(f, "n"), "TreeView1"), TreeView).Nodes.Count)
            Click(C(f, "bbCopyToMyPortfolio"))
        End Using
        Using f As New frmAdHocCapacityVisualizer(plugin, NullOwner.Copied)
            f.Show()
            Assert.Equal("FAS2050", CType(C(f, "cbPlatform"), ComboBox).Text)
            Assert.Equal(6.311, Num(f, "gcNetUsable"))
        End Using
    End Sub

    ' EMC, 4 shelves of 15 CX-4PK-146 drives (146 GB, right-sized 133 GB), 1 spare, base 10: RAID-0 has no
    ' parity, RAID-1 mirrors half, RAID-6 two per group of 16; the copy is a full BCV of the marketing
    ' capacity and is not taken from net usable.
    <Fact>
    Public Sub EmcRaidTypesInBase10()
        Using f As New frmAdHocCapacityVisualizer(NullOwner.Started(Of AdHocCapacityVisualizerPlugin)(), Nothing)
            f.Show()
            Pick(f, "cbVendor", "EMC")
            CType(C(f, "rbBase10"), RadioButton).Checked = True
            Pick(f, "cbQtyShelves", "4")
            Dim gauges = {"gcTotalParityDrives", "gcTotalDataDrives", "gcRightSized", "gcUsable", "gcOSFSReserve", "gcSnapshot", "gcNetUsable"}
            Pick(f, "cbRAIDType", "RAID-0")
            Assert.Equal({0, 59, 8.568, 8.426, 0.844, 8.76, 7.582}, gauges.Select(Function(g) Num(f, g)))
            Pick(f, "cbRAIDType", "RAID-1")
            Assert.Equal({30, 29}, gauges.Take(2).Select(Function(g) Num(f, g)))
            Pick(f, "cbRAIDType", "RAID-6")
            Assert.Equal({8, 51, 8.568, 7.283, 0.729, 8.76, 6.554}, gauges.Select(Function(g) Num(f, g)))
            ' The allocation pie leaves the BCV copy out for EMC and shows the snapshot reserve again for GaldaLor.
            Dim copySlice = Function() CType(C(f, "chartCapacityAllocations"), Dundas.Charting.WinControl.Chart).Series("Default").Points(1)
            Assert.True(copySlice().Empty)
            Pick(f, "cbVendor", "GaldaLor")
            Pick(f, "cbOperatingSystem", "GaldaLor OS 7.3")
            Pick(f, "cbPlatform", "FAS2050")
            Pick(f, "cbQtyShelves", "2")
            Assert.False(copySlice().Empty)
            Assert.True(copySlice().YValues(0) > 0)
        End Using
    End Sub
End Class
