Imports System.Xml


Public Module modXmlImport

    ''' <summary>
    ''' Loads the file and fills tv. The second overload returns without changing anything when the
    ''' loaded document is Nothing.
    ''' </summary>
    Public Sub loadTreeViewFromXML(ByVal tv As TreeView, ByVal filename As String)
        Dim xmlDoc As Xml.XmlDocument = modXmlUtil.Load_XML(filename)
        loadTreeViewFromXML(tv, xmlDoc)

    End Sub


    Public Sub loadTreeViewFromXML(ByVal tv As TreeView,
                              ByVal xmlDoc As Xml.XmlDocument,
                              Optional ByVal strExcludeNodeExpr As String = Nothing)

        'Read the xml document to populate the Portfolio panel tree view
        If xmlDoc Is Nothing Or tv Is Nothing Then : Return : End If

        ' The tree is read only from the document element named nodeRoot.
        Dim xmlNodePortfolioRoot As System.Xml.XmlNode = xmlDoc.SelectSingleNode("/nodeRoot")

        Dim xmlExcludeNodes As Xml.XmlNodeList = Nothing

        If strExcludeNodeExpr IsNot Nothing Then
            xmlExcludeNodes = xmlDoc.SelectNodes(strExcludeNodeExpr)
            If (xmlExcludeNodes IsNot Nothing) Then
                ' An expression that matches nothing is treated like no expression, so the
                ' exclusion scan is skipped for every node.
                If (xmlExcludeNodes.Count = 0) Then
                    xmlExcludeNodes = Nothing
                End If
            End If
        End If

        ' Existing nodes are removed before the new tree is added.
        tv.Nodes.Clear()
        modXmlImport.addTreeNode(tv.Nodes, xmlNodePortfolioRoot, xmlExcludeNodes, 0)

    End Sub


    ''' <summary>
    ''' Builds one TreeNode from the value elements of xmlNode, and any missing value keeps its
    ''' default. It then recurses into every other child element. excludeNodes and nExcludeCount are
    ''' shared by reference across the whole recursion.
    ''' </summary>
    Private Sub addTreeNode(ByVal tnc As TreeNodeCollection,
                        ByVal xmlNode As System.Xml.XmlNode,
                        ByRef excludeNodes As System.Xml.XmlNodeList,
                        ByRef nExcludeCount As Integer)

        'Populate the treenode structure via recursive calls
        Dim tnPortfolioNode As New System.Windows.Forms.TreeNode

        Dim strValue As String = Nothing
        Dim nValue As Integer = 0

        strValue = modXmlUtil.Get_Child_Element_Text(xmlNode, "name", True)
        If Not (strValue Is Nothing) Then
            tnPortfolioNode.Name = strValue
        End If
        strValue = modXmlUtil.Get_Child_Element_Text(xmlNode, "text", True)
        If Not (strValue Is Nothing) Then
            tnPortfolioNode.Text = strValue
        End If
        strValue = modXmlUtil.Get_Child_Element_Text(xmlNode, "tag", True)
        If Not (strValue Is Nothing) Then
            tnPortfolioNode.Tag = strValue
        End If
        ' Each image index is set only when the lookup reports success, and nValue is reused for
        ' both.
        If modXmlUtil.Get_Child_Element_Integer(xmlNode, "imageIndex", nValue) Then
            tnPortfolioNode.ImageIndex = nValue
        End If
        If modXmlUtil.Get_Child_Element_Integer(xmlNode, "selectedImageIndex", nValue) Then
            tnPortfolioNode.SelectedImageIndex = nValue
        End If

        'Handle the child nodes recursively

        Dim strChildren As String = "./child::*"
        ' Every child element except the five value elements becomes a child tree node, which
        ' matches what makeXmlNode writes.
        strChildren = strChildren & "[(local-name() != ""name"") and (local-name() != ""text"") and (local-name() != ""tag"") and (local-name() != ""imageIndex"") and (local-name() != ""selectedImageIndex"")]"

        Dim xmlChildNodes As System.Xml.XmlNodeList = xmlNode.SelectNodes(strChildren)

        ' The children are added to tnPortfolioNode first, and tnPortfolioNode joins tnc only once
        ' its whole subtree is built.
        For Each xmlChildNode As System.Xml.XmlNode In xmlChildNodes

            Dim bAddNode As Boolean = False
            If (excludeNodes IsNot Nothing) Then
                For Each xmlExcludeNode As System.Xml.XmlNode In excludeNodes
                    ' Matches by object identity, so only nodes selected from this same document
                    ' are excluded. A matched element and its whole subtree are skipped, which
                    ' bAddNode set to True signals.
                    If (xmlChildNode Is xmlExcludeNode) Then
                        nExcludeCount += 1
                        ' Once every selected node has been met, the list is dropped for all later
                        ' calls. Example: an expression that selects two nodes drops the list when
                        ' nExcludeCount reaches 2.
                        If (nExcludeCount >= excludeNodes.Count) Then
                            excludeNodes = Nothing
                        End If
                        bAddNode = True
                        Exit For
                    End If
                Next
            End If


            If (bAddNode = False) Then
                addTreeNode(tnPortfolioNode.Nodes, xmlChildNode, excludeNodes, nExcludeCount)
            End If
        Next

        'Done with this node
        tnc.Add(tnPortfolioNode)

    End Sub

End Module
