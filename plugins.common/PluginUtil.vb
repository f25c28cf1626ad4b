Imports com.galdalor.pelnevan.synergy.pluginAPI

Public Module PluginUtil

    ''' <summary>
    ''' Asks for a file name (as 033 modXmlExport.exportPortfolioToXml does) and writes the node
    ''' with its children there as XML (MyPortfolioNode.toXML).
    ''' </summary>
    Public Sub exportToXML(ByVal node As MyPortfolioNode, ByVal strTitle As String)

        Dim dlg As New SaveFileDialog

        dlg.Title = strTitle
        dlg.Filter = "XML files (*.xml)|*.xml|All Files (*.*)|*.*"
        dlg.AddExtension = True
        dlg.OverwritePrompt = True
        dlg.FileName = ""
        If (dlg.ShowDialog = DialogResult.OK) AndAlso (dlg.FileName <> "") Then
            Dim doc As New Xml.XmlDocument()
            doc.LoadXml(node.toXML())
            doc.InsertBefore(doc.CreateXmlDeclaration("1.0", "utf-8", Nothing), doc.DocumentElement)
            doc.Save(Trim(dlg.FileName))
        End If

    End Sub

End Module
