' Checks the hardware catalogue queries of modXmlSynergy against the bundled catalogue XML. They
' walk from vendor to operating system to platform to drive, and read spec values as text,
' integers or doubles with defaults. They also go back up from a drive or platform, find a
' platform by name under another operating system, and map a combo box selection back to its XML
' node. Names turns a node list into the strings SynergyDataItem displays, so lists can be
' compared as arrays.
Imports System.Xml
Imports com.galdalor.pelnevan.synergy.database

Public Class HardwareCatalogueTests
    Private Shared Function Names(ByVal nodes As XmlNodeList) As String()
        ' Only the item's ToString is used, so Nothing is passed as the second argument.
        Return nodes.Cast(Of XmlNode)().Select(Function(n) New SynergyDataItem(n, Nothing).ToString()).ToArray()
    End Function

    <Fact>
    Public Sub VendorOperatingSystemPlatformDrivesWalkWithSpecValues()
        Dim doc As XmlDocument = modXmlSynergy.GetSynergyXML(False)
        ' A second call returns the same document instance, so the catalogue is loaded once and
        ' shared by these tests.
        Assert.Same(doc, modXmlSynergy.GetSynergyXML(False))
        Assert.Equal({"GaldaLor", "EMC"}, Names(modXmlSynergy.GetVendors(doc)))
        Dim emc As XmlNode = modXmlSynergy.GetVendors(doc)(1)
        Dim os As XmlNode = modXmlSynergy.GetVendorOperatingSystems(emc)(1)
        Assert.Contains("CLARiiON-CX500", Names(modXmlSynergy.GetOperatingSystemPlatforms(os)))
        Dim platform As XmlNode = modXmlSynergy.GetOperatingSystemPlatform(os, "CLARiiON-CX500")
        Assert.Equal(120, modXmlSynergy.GetPlatformSpecIntValue(platform, "nodeMaximumDiskDrivesforthisPlatform", 0))
        Assert.Equal("60", modXmlSynergy.GetPlatformSpecValue(platform, "nodeMaximumCapacityforthisPlatform"))
        Dim drive As XmlNode = modXmlSynergy.GetPlatformDiskDrives(platform)(2)
        Assert.Equal("SATA", modXmlSynergy.GetDriveSpecValue(drive, "nodeInterface"))
        Assert.Equal(7.2, modXmlSynergy.GetDriveSpecDoubleValue(drive, "nodeRPM", 0))
        ' The drive answers this spec with 105 while its platform gave 120, so drive-level specs
        ' are read from the drive node itself.
        Assert.Equal(105, modXmlSynergy.GetDriveSpecIntValue(drive, "nodeMaximumDiskDrivesforthisPlatform", 0))
        ' A spec the drive lacks returns the given default, here -1.
        Assert.Equal(-1, modXmlSynergy.GetDriveSpecDoubleValue(drive, "nodeNoSuchSpec", -1))
        Assert.Same(platform, modXmlSynergy.GetDrivePlatform(drive))
        Assert.Same(emc, modXmlSynergy.GetDriveVendor(drive))
        Assert.Same(emc, modXmlSynergy.GetPlatformVendor(platform))
    End Sub

    <Fact>
    Public Sub APlatformIsFoundUnderAnotherOperatingSystemByItsName()
        Dim galdaLor As XmlNode = modXmlSynergy.GetVendors(modXmlSynergy.GetSynergyXML(False))(0)
        Dim oses As XmlNodeList = modXmlSynergy.GetVendorOperatingSystems(galdaLor)
        Dim fas2050 As XmlNode = modXmlSynergy.GetOperatingSystemPlatform(oses(1), "FAS2050")
        Dim fas2020 As XmlNode = modXmlSynergy.GetOperatingSystemPlatform(oses(1), "FAS2020")
        ' Given a platform node instead of a name, the lookup matches by name within the given
        ' operating system: FAS2050 has no counterpart under the first one and yields Nothing,
        ' while FAS2020 yields that system's own node.
        Assert.Null(modXmlSynergy.GetOperatingSystemPlatform(oses(0), fas2050))
        Assert.Same(oses(0), modXmlSynergy.GetOperatingSystemPlatform(oses(0), fas2020).SelectSingleNode("ancestor::nodeOperatingSystem"))
        ' A Nothing operating system yields Nothing rather than an exception.
        Assert.Null(modXmlSynergy.GetOperatingSystemPlatform(Nothing, fas2020))
    End Sub

    <Fact>
    Public Sub SelectedEntryGivesItsNodeAndServicesHaveSubCategories()
        Dim galdaLor As XmlNode = modXmlSynergy.GetVendors(modXmlSynergy.GetSynergyXML(False))(0)
        Dim services As XmlNodeList = modXmlSynergy.GetVendorServices(galdaLor)
        Assert.Equal({"Disk to Disk", "Tape"}, Names(modXmlSynergy.GetServiceSubCategories(services(0))))
        Assert.Equal({"Databases", "E-mail"}, Names(modXmlSynergy.GetVendorSolutions(galdaLor)))
        Using cb As New ComboBox()
            cb.Items.Add("Other")
            cb.Items.Add(New SynergyDataItem(services(1), Nothing))
            cb.SelectedIndex = 0
            ' A plain string item has no XML node behind it, so the lookup gives Nothing; a
            ' SynergyDataItem item gives back the node it wraps.
            Assert.Null(modXmlSynergy.GetSelectedXmlNode(cb))
            cb.SelectedIndex = 1
            Assert.Same(services(1), modXmlSynergy.GetSelectedXmlNode(cb))
        End Using
    End Sub
End Class
