Imports System.Globalization


Public Module modTreeUtil


    ''' <summary>
    ''' With no parent this returns a detached node; otherwise it returns a node already added to
    ''' nodeParent.Nodes. In both cases all five values are then set. No As clause is given, so
    ''' callers receive the node typed as Object.
    ''' </summary>
    Public Function createTreeNode(ByVal nodeParent As TreeNode, _
                              ByVal strName As String, _
                              ByVal strText As String, _
                              ByVal strTag As String, _
                              ByVal nImage As Integer, ByVal nSelected As Integer)
        Dim node As TreeNode = Nothing
        If (nodeParent Is Nothing) Then

            node = New TreeNode
        Else
            ' strName is only the first text here; the assignments below replace Text with
            ' strText.
            node = nodeParent.Nodes.Add(strName)
        End If
        node.Name = strName
        node.Text = strText
        node.Tag = strTag
        node.ImageIndex = nImage
        node.SelectedImageIndex = nSelected
        Return node

    End Function


    ''' <summary>
    ''' Builds a "Modeling Specifications" branch with seven children. Every child has the tag
    ''' "nodeSpecifications" and a "Label: value" text, the form that getTreeNodeValue splits. It
    ''' returns the branch root, which sits under nodeParent when one is given.
    ''' </summary>
    Public Function createDatabaseTreeNode(ByVal nodeParent As TreeNode, _
                                           ByVal strDatabaseSource As String)

        Dim tnModelingSpecifications As TreeNode = modTreeUtil.createTreeNode(nodeParent, _
                                                  "nodeSpecificationsRoot", _
                                                  "Modeling Specifications", _
                                                  "nodeSpecificationsRoot", _
                                                  1, 1)
        Dim strLocale As String = CultureInfo.CurrentCulture.Name

        ' The language text is fixed and does not follow strLocale.
        modTreeUtil.createTreeNode(tnModelingSpecifications, _
                                    "nodeLanguage", _
                                    "Language: " & "English", _
                                    "nodeSpecifications", _
                                    1, _
                                    1)

        modTreeUtil.createTreeNode(tnModelingSpecifications, _
                                    "nodeLocale", _
                                    "Locale: " & strLocale, _
                                    "nodeSpecifications", _
                                    1, _
                                    1)

        modTreeUtil.createTreeNode(tnModelingSpecifications, _
                                    "nodeDate", _
                                    "Date Generated: " & Now.ToShortDateString, _
                                    "nodeSpecifications", _
                                    1, _
                                    1)

        modTreeUtil.createTreeNode(tnModelingSpecifications, _
                                    "nodeTime", _
                                    "Time Generated: " & Now.ToShortTimeString, _
                                    "nodeSpecifications", _
                                    1, _
                                    1)

        modTreeUtil.createTreeNode(tnModelingSpecifications, _
                                    "nodeApplicationVersion", _
                                    "Application Version: " & bootstrap.AssemblyUtil.Instance.getSynergyFrameworkVersion.ToString(), _
                                    "nodeSpecifications", _
                                    1, _
                                    1)

        modTreeUtil.createTreeNode(tnModelingSpecifications, _
                            "nodeDatabaseVersion", _
                            "Database Version: 1.0.0", _
                            "nodeSpecifications", _
                            1, _
                            1)

        modTreeUtil.createTreeNode(tnModelingSpecifications, _
                    "nodeDatabaseSource", _
                    "Database Source: " & strDatabaseSource, _
                    "nodeSpecifications", _
                    1, _
                    1)

        Return tnModelingSpecifications

    End Function

    ''' <summary>
    ''' Returns the text after the first ": ", or the whole text when there is none. Example: in
    ''' "Locale: en-US" the ": " is at index 6, so Substring(8) gives "en-US"; "Date Generated: a:
    ''' b" gives "a: b".
    ''' </summary>
    Public Function getTreeNodeValue(ByVal node As TreeNode) As String
        Dim strValue As String = node.Text

        Dim i As Integer = strValue.IndexOf(": ")
        If i >= 0 Then
            strValue = strValue.Substring(i + 2)
        End If
        Return strValue
    End Function

    ''' <summary>
    ''' Returns a deep copy with no parent, so the copy can go into another tree while the source
    ''' stays where it is.
    ''' </summary>
    Public Function cloneTreeNode(ByVal tnSource As System.Windows.Forms.TreeNode) As TreeNode

        Dim tn As System.Windows.Forms.TreeNode = cloneTreeNode(tnSource, Nothing)
        Return tn

    End Function


    ''' <summary>
    ''' Only Name, Tag, Text and the two image indexes are copied; check, expand and colour state
    ''' are not. Tag is assigned, so a reference-type tag is shared by the source and the clone.
    ''' </summary>
    Private Function cloneTreeNode(ByVal tnSource As System.Windows.Forms.TreeNode,
                                 ByVal tnNewParent As System.Windows.Forms.TreeNode) As TreeNode

        Dim tnClone As New System.Windows.Forms.TreeNode(tnSource.Text)

        tnClone.Name = tnSource.Name
        tnClone.Tag = tnSource.Tag
        tnClone.Text = tnSource.Text
        tnClone.ImageIndex = tnSource.ImageIndex
        tnClone.SelectedImageIndex = tnSource.SelectedImageIndex

        ' The clone joins its new parent before its own children are copied, and each recursive
        ' call attaches to tnClone in the same way.
        If (Not (tnNewParent Is Nothing)) Then
            tnNewParent.Nodes.Add(tnClone)
        End If

        For Each tnChild As System.Windows.Forms.TreeNode In tnSource.Nodes
            modTreeUtil.cloneTreeNode(tnChild, tnClone)
        Next

        Return tnClone

    End Function


    ''' <summary>
    ''' Searches depth first, parent before children, and returns the first node whose Tag equals
    ''' strChildTagName, or Nothing. Example: on the branch from createDatabaseTreeNode,
    ''' "nodeSpecifications" returns the "nodeLanguage" child, because it is visited first.
    ''' </summary>
    Public Function findNode(ByVal tnRoot As System.Windows.Forms.TreeNode,
                    ByVal strChildTagName As String) As System.Windows.Forms.TreeNode

        Dim tnSelect As System.Windows.Forms.TreeNode = Nothing
        If (tnRoot.Tag = strChildTagName) Then
            tnSelect = tnRoot
        Else
            For Each tnChild As System.Windows.Forms.TreeNode In tnRoot.Nodes
                tnSelect = modTreeUtil.findNode(tnChild, strChildTagName)
                ' Stops at the first match, so later siblings are not searched.
                If (Not (tnSelect Is Nothing)) Then
                    Exit For
                End If
            Next
        End If

        Return tnSelect

    End Function


End Module
