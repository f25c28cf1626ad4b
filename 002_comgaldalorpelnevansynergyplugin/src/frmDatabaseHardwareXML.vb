Imports com.galdalor.pelnevan.synergy.common
Imports com.galdalor.pelnevan.synergy.database


''' <summary>
''' Fills the base tree with hardware and services entries by loading the shared Synergy XML and
''' passing modXmlImport an XPath that selects the nodeSolutionsRoot and nodeServicesRoot children
''' of each nodeVendor; export hands the filled tree to modXmlExport.
''' </summary>
Public Class frmDatabaseHardwareXML
    Inherits frmDatabase

    Public Sub New(ByVal plugin As pluginAPI.SynergyPlugin, Optional ByVal mpSource As pluginAPI.MyPortfolioDataRootNode = Nothing)
        MyBase.New(plugin, mpSource)
    End Sub

    Protected Overrides Sub do_Load_Treeview()
        Dim xmlSynergy As Xml.XmlDocument

        Me.Text = "Hardware Database (XML)"

        xmlSynergy = modXmlSynergy.GetSynergyXML(False)
        ' Compares local-name() so these elements are selected whatever namespace prefix they
        ' carry.
        Dim xpathString As String = "/nodeRoot/nodeVendor/*[(local-name() = ""nodeSolutionsRoot"") or (local-name() = ""nodeServicesRoot"")]"
        modXmlImport.loadTreeViewFromXML(Me.tvHardware, xmlSynergy, xpathString)
    End Sub

    Protected Overrides Sub bbExportToXML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        modXmlExport.exportPortfolioToXml(tvHardware, "Export Hardware Portfolio to XML", "./SynergyHardwareDatabase.xsd")
    End Sub

End Class
