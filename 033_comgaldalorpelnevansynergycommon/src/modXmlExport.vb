Public Module modXmlExport

    ''' <summary>
    ''' Shows a save dialog and writes only when the user confirms with a non-empty name. The dialog
    ''' itself asks before overwriting a file.
    ''' </summary>
    Public Sub exportPortfolioToXml(ByVal tv As TreeView, ByVal strTitle As String, ByVal strSchemaFilename As String)

        Using dlg As New SaveFileDialog

            dlg.Title = strTitle
            dlg.Filter = "XML files (*.xml)|*.xml|All Files (*.*)|*.*"
            dlg.AddExtension = True
            dlg.OverwritePrompt = True
            dlg.FileName = ""
            If (dlg.ShowDialog = DialogResult.OK) Then
                If (dlg.FileName <> "") Then
                    modXmlExport.saveTreeViewAsXML(tv, Trim(dlg.FileName), strSchemaFilename)
                End If
            End If
        End Using

    End Sub

    Public Sub saveTreeViewAsXML(ByVal tv As TreeView,
                             ByVal filename As String,
                             Optional ByVal strSchema As String = Nothing,
                             Optional ByVal strComment As String = Nothing)

        If (strComment Is Nothing) Then
            ' The spaces at the start and end keep the comment text apart from the comment
            ' markers.
            strComment = " Synergy data manually exported: " & " " & DateTime.Now.ToLongDateString & "  at  " & DateTime.Now.ToLongTimeString & " "
        End If
        Dim doc As Xml.XmlDocument = modXmlExport.makeXmlDocumentFromTreeView(tv, strSchema, strComment)
        ' Save replaces any existing file with the same name.
        doc.Save(filename)

    End Sub

    ''' <summary>
    ''' Exports only the first root node of tv. An empty TreeView fails at Nodes(0), and any further
    ''' root nodes are left out.
    ''' </summary>
    Public Function makeXmlDocumentFromTreeView(ByVal tv As TreeView,
                                ByVal strSchema As String,
                                ByVal strComment As String) As Xml.XmlDocument
        Dim doc As New Xml.XmlDocument()
        Dim dec As Xml.XmlDeclaration = doc.CreateXmlDeclaration("1.0", "utf-8", Nothing)

        'top node is the tree root node
        Dim elm As Xml.XmlElement = makeXmlNode(doc, tv.Nodes(0))

        'apply the scheme is specified
        If (Not (strSchema Is Nothing)) Then
            ' Declares the xsi prefix in the reserved xmlns namespace so that the schema location
            ' attribute below can use it.
            Dim att As Xml.XmlAttribute = doc.CreateAttribute("xmlns", "xsi", "http://www.w3.org/2000/xmlns/")
            att.Value = "http://www.w3.org/2001/XMLSchema-instance"
            elm.SetAttributeNode(att)


            att = doc.CreateAttribute("xsi", "noNamespaceSchemaLocation", "http://www.w3.org/2001/XMLSchema-instance")
            att.Value = strSchema
            elm.SetAttributeNode(att)
        End If

        ' DocumentElement is still Nothing here because elm has not been appended yet, so
        ' InsertBefore appends. The result order is declaration, comment, then the root element.
        doc.InsertBefore(dec, doc.DocumentElement)

        If (Not (strComment Is Nothing)) Then
            Dim comment As Xml.XmlComment = doc.CreateComment(strComment)
            doc.InsertBefore(comment, doc.DocumentElement)
        End If

        doc.AppendChild(elm)
        Return doc

    End Function

    ''' <summary>
    ''' Element names come from the node Tags, so every Tag must be a valid XML name or
    ''' CreateElement raises an error. Each element holds the tag, text and both image indexes as
    ''' child elements, followed by one element per child node. The node Name is not written.
    ''' </summary>
    Private Function makeXmlNode(ByVal xmlDoc As Xml.XmlDocument,
                                ByVal treeNode As TreeNode) As Xml.XmlElement

        'Save the element for the node based on the tag property of the tree node

        Dim xmlElement As Xml.XmlElement = xmlDoc.CreateElement(treeNode.Tag)

        xmlElement.AppendChild(modXmlExport.makeXmlNodeChildValue(xmlDoc, "tag", treeNode.Tag))
        xmlElement.AppendChild(modXmlExport.makeXmlNodeChildValue(xmlDoc, "text", treeNode.Text))
        xmlElement.AppendChild(modXmlExport.makeXmlNodeChildValue(xmlDoc, "imageIndex", treeNode.ImageIndex))
        xmlElement.AppendChild(modXmlExport.makeXmlNodeChildValue(xmlDoc, "selectedImageIndex", treeNode.SelectedImageIndex))

        'Iterate the children, building elements for each
        For Each tnChild As TreeNode In treeNode.Nodes()
            Dim xmlChildElement As Xml.XmlElement = modXmlExport.makeXmlNode(xmlDoc, tnChild)
            xmlElement.AppendChild(xmlChildElement)
        Next
        Return xmlElement

    End Function

    Private Function makeXmlNodeChildValue(ByVal xmlDoc As Xml.XmlDocument,
                            ByVal strName As String,
                            ByVal strValue As String)
        'Save the element for the node based on the tag property of the tree node
        Dim xmlElement As Xml.XmlElement = xmlDoc.CreateElement(strName)
        ' InnerText escapes markup characters. The integer image indexes arrive here as text, for
        ' example 1 as "1".
        xmlElement.InnerText = strValue
        Return xmlElement

    End Function

End Module
