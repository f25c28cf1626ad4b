Imports System.Xml
Imports com.galdalor.pelnevan.synergy.common.modXmlUtil

Namespace Global.com.galdalor.pelnevan.synergy.database

    ''' <summary>
    ''' The hardware catalogue: vendors, their operating systems, platforms and disk drives, and
    ''' their solutions and services, read from the XML file that ships in the My Portfolio folder.
    ''' Layout: nodeRoot/nodeVendor/nodeOperatingSystemRoot/nodeOperatingSystem/nodeHardwareRoot/
    ''' nodePlatformRoot/nodePlatform/nodePlatformDiskDrivesRoot/nodeDiskDrive, each named by its
    ''' text element; a spec is a child element of a platform or drive whose text holds the value,
    ''' optionally after a "Label: ".
    ''' </summary>
    Public Module modXmlSynergy

        Public Const strSynergyXmlName As String = "SynergyHardwareDatabase"

        Private xmlSynergy As XmlDocument = Nothing
        Private strSynergyXmlContext As String = Nothing

        ''' <summary>
        ''' The catalogue, loaded once and then shared, so nodes from different callers compare by
        ''' reference. bReload loads it again from the file.
        ''' </summary>
        Public Function GetSynergyXML(ByVal bReload As Boolean) As XmlDocument
            If xmlSynergy Is Nothing Or bReload Then
                ' Network checks are off (bSkipNetworkXML), so the shipped file is read as is.
                xmlSynergy = Load_XML(strXmlFilenameDir & strSynergyXmlName & strXmlFilenameExt)
                strSynergyXmlContext = ContextEmbedded
            End If
            Return xmlSynergy
        End Function

        ''' <summary>Where the catalogue in use came from, recorded with the results built on it.</summary>
        Public Function GetSynergyXmlContext() As String
            GetSynergyXML(False)
            Return strSynergyXmlContext
        End Function

        Public Function GetVendors(ByVal xmlDoc As XmlDocument) As XmlNodeList
            Return xmlDoc.SelectNodes("/nodeRoot/nodeVendor")
        End Function

        Public Function GetVendorOperatingSystems(ByVal vendor As XmlNode) As XmlNodeList
            Return vendor.SelectNodes("nodeOperatingSystemRoot/nodeOperatingSystem")
        End Function

        Public Function GetOperatingSystemPlatforms(ByVal os As XmlNode) As XmlNodeList
            Return os.SelectNodes("nodeHardwareRoot/nodePlatformRoot/nodePlatform")
        End Function

        ''' <summary>The platform of this operating system with the given name, or Nothing.</summary>
        Public Function GetOperatingSystemPlatform(ByVal os As XmlNode, ByVal platformText As String) As XmlNode
            If os Is Nothing Then Return Nothing
            For Each platform As XmlNode In GetOperatingSystemPlatforms(os)
                If Get_Child_Element_Text(platform, "text") = platformText Then Return platform
            Next
            Return Nothing
        End Function

        ''' <summary>The platform of this operating system named like the given one (which may sit under another operating system).</summary>
        Public Function GetOperatingSystemPlatform(ByVal os As XmlNode, ByVal platform As XmlNode) As XmlNode
            If platform Is Nothing Then Return Nothing
            Return GetOperatingSystemPlatform(os, Get_Child_Element_Text(platform, "text"))
        End Function

        Public Function GetPlatformDiskDrives(ByVal platform As XmlNode) As XmlNodeList
            Return If(platform Is Nothing, Nothing, platform.SelectNodes("nodePlatformDiskDrivesRoot/nodeDiskDrive"))
        End Function

        Public Function GetPlatformVendor(ByVal platform As XmlNode) As XmlNode
            Return platform.SelectSingleNode("ancestor::nodeVendor")
        End Function

        Public Function GetDriveVendor(ByVal drive As XmlNode) As XmlNode
            Return drive.SelectSingleNode("ancestor::nodeVendor")
        End Function

        Public Function GetDrivePlatform(ByVal drive As XmlNode) As XmlNode
            Return drive.SelectSingleNode("ancestor::nodePlatform")
        End Function

        ''' <summary>The value of a spec element: its text after any "Label: ", or Nothing when absent.</summary>
        Private Function GetSpecValue(ByVal node As XmlNode, ByVal specName As String) As String
            Return Get_Child_Element_Text_Value(node, specName & "/text")
        End Function

        Private Function GetSpecIntValue(ByVal node As XmlNode, ByVal specName As String, ByVal defaultValue As Integer) As Integer
            Dim result As Integer = defaultValue
            Parse_Integer(GetSpecValue(node, specName), result)
            Return result
        End Function

        Private Function GetSpecDoubleValue(ByVal node As XmlNode, ByVal specName As String, ByVal defaultValue As Double) As Double
            Dim result As Double = defaultValue
            Parse_Double(GetSpecValue(node, specName), result)
            Return result
        End Function

        Public Function GetPlatformSpecValue(ByVal platform As XmlNode, ByVal specName As String) As String
            Return GetSpecValue(platform, specName)
        End Function

        Public Function GetPlatformSpecIntValue(ByVal platform As XmlNode, ByVal specName As String, ByVal defaultValue As Integer) As Integer
            Return GetSpecIntValue(platform, specName, defaultValue)
        End Function

        Public Function GetPlatformSpecDoubleValue(ByVal platform As XmlNode, ByVal specName As String, ByVal defaultValue As Double) As Double
            Return GetSpecDoubleValue(platform, specName, defaultValue)
        End Function

        Public Function GetDriveSpecValue(ByVal drive As XmlNode, ByVal specName As String) As String
            Return GetSpecValue(drive, specName)
        End Function

        Public Function GetDriveSpecIntValue(ByVal drive As XmlNode, ByVal specName As String, ByVal defaultValue As Integer) As Integer
            Return GetSpecIntValue(drive, specName, defaultValue)
        End Function

        Public Function GetDriveSpecDoubleValue(ByVal drive As XmlNode, ByVal specName As String, ByVal defaultValue As Double) As Double
            Return GetSpecDoubleValue(drive, specName, defaultValue)
        End Function

        Public Function GetVendorServices(ByVal vendor As XmlNode) As XmlNodeList
            Return vendor.SelectNodes("nodeServicesRoot/nodeService")
        End Function

        Public Function GetServiceSubCategories(ByVal service As XmlNode) As XmlNodeList
            Return service.SelectNodes("nodeSubCategoriesRoot/nodeSubCategory")
        End Function

        Public Function GetVendorSolutions(ByVal vendor As XmlNode) As XmlNodeList
            Return vendor.SelectNodes("nodeSolutionsRoot/nodeSolution")
        End Function

        Public Function GetSolutionSubCategories(ByVal solution As XmlNode) As XmlNodeList
            Return solution.SelectNodes("nodeSubCategoriesRoot/nodeSubCategory")
        End Function

        ''' <summary>The catalogue node of the selected entry, or Nothing when none or not a SynergyDataItem.</summary>
        Public Function GetSelectedXmlNode(ByVal cbControl As ComboBox) As XmlNode
            If cbControl Is Nothing Then Return Nothing
            Return GetItemNode(cbControl.SelectedItem)
        End Function

        Public Function GetSelectedXmlNode(ByVal lbControl As ListBox) As XmlNode
            If lbControl Is Nothing Then Return Nothing
            Return GetItemNode(lbControl.SelectedItem)
        End Function

        Private Function GetItemNode(ByVal obj As Object) As XmlNode
            If TypeOf obj Is SynergyDataItem Then Return DirectCast(obj, SynergyDataItem).GetNode
            Return Nothing
        End Function

    End Module

End Namespace
