Imports Aspose.Words

Public Module Bookmarks

    Public Sub RemoveBookmarkWithContent(ByVal bookmark As Bookmark)

        Dim bookmarkStartNode As BookmarkStart = bookmark.BookmarkStart
        Dim bookmarkEndNode As BookmarkEnd = bookmark.BookmarkEnd
        Dim bookmarkNames As New Hashtable()
        Dim bookmarkStarts As New Hashtable()
        Dim bookmarkEnds As New Hashtable()
        Dim currentNode As Node = bookmarkStartNode
        Dim ancestorNodes As New ArrayList()
        Dim doc As Document = CType(currentNode.Document, Document)
        Dim lastParagraph As Paragraph = doc.LastSection.Body.LastParagraph

        ' Step back from the bookmark start past any adjacent bookmark tags.
        While (IsBookmarkNode(currentNode))
            currentNode = currentNode.PreviousPreOrder(doc)
        End While

        ' Step back further while the node is a composite node, as long as there is a previous node.
        While (currentNode.IsComposite)
            ' Composite nodes are passed over so that the walk starts at a leaf. For example, if
            ' the bookmark start is the first child of paragraph P, the walk steps back past P to
            ' the last node of the previous paragraph, so P itself is collected below and can be
            ' removed once it empties.
            Dim prevNode As Node = currentNode.PreviousPreOrder(doc)
            ' At the start of the document there is no previous node, so the walk stops on the
            ' composite node reached so far.
            If prevNode Is Nothing Then Exit While
            currentNode = prevNode
        End While

        ' The container paragraph that receives the bookmark tags that have to be kept.
        Dim containerNode As Paragraph = Nothing
        ' If the bookmark end node has no siblings after it, is not in the last paragraph and
        ' the current node is not inside the paragraph of the bookmark end node, the first
        ' paragraph found from the current node onward becomes the container;
        ' otherwise the parent of the bookmark end node is the container.
        If bookmarkEndNode.NextSibling Is Nothing AndAlso bookmarkEndNode.ParentNode IsNot lastParagraph AndAlso
            currentNode.GetAncestor(NodeType.Paragraph) IsNot bookmarkEndNode.ParentNode Then

            ' The collecting walk below starts after currentNode, so moving currentNode onto this
            ' paragraph keeps the container out of the removal list.
            While currentNode.NodeType <> NodeType.Paragraph
                currentNode = currentNode.NextPreOrder(doc)
            End While

            containerNode = CType(currentNode, Paragraph)

        Else

            containerNode = CType(bookmarkEndNode.ParentNode, Paragraph)

        End If

        ' Walk forward up to the bookmark end, storing bookmark tags separately
        ' and collecting all other nodes for removal.
        While currentNode IsNot bookmarkEndNode

            ' The walk advances before storing, so the starting node is never collected. The
            ' bookmark's own start and end tags are both stored, so its name is deleted in the tag
            ' pass.
            currentNode = currentNode.NextPreOrder(doc)

            If Not StoreIfBookmark(bookmarkNames, bookmarkStarts, bookmarkEnds, currentNode) Then

                ' Composite ancestors come before their children here, because the walk is
                ' pre-order.
                ancestorNodes.Add(currentNode)

            End If

        End While

        ' Now we start modifying our nodes in the document. So we cannot traverse them anymore.
        ' Bookmark tags whose start and end both lie in the span are removed; tags whose
        ' counterpart lies outside the span are moved into the container paragraph.

        For Each name As String In bookmarkNames.Keys

            ' A name with both tags in the span is fully enclosed, so nothing outside it refers to
            ' those tags.
            If bookmarkStarts.ContainsKey(name) AndAlso bookmarkEnds.ContainsKey(name) Then

                ' If both start and end nodes were encountered while traversing, then delete both tags.
                RemoveBookmarkNode(name, bookmarkStarts)
                RemoveBookmarkNode(name, bookmarkEnds)

            ElseIf bookmarkStarts.ContainsKey(name) Then

                ' Only start node found: remove it and prepend it to the container node.
                MoveBookmarkNode(name, bookmarkStarts, containerNode)

            Else
                ' Only end node found: remove it and prepend it to the container node.
                MoveBookmarkNode(name, bookmarkEnds, containerNode)

            End If

        Next

        ' Removal needs repeated passes because a parent comes before its children in the list.
        ' With [P, R1, R2], the first pass removes R1 and R2 while P still has children, the
        ' second pass removes P, and the third pass changes nothing and ends the loop.
        Dim nodesModified As Boolean = True

        ' Now remove the collected nodes that are not bookmark starts or ends, repeating
        ' while removals leave further composite nodes empty.
        While (nodesModified)
            nodesModified = False
            For i As Integer = 0 To ancestorNodes.Count - 1

                Dim child As Node = CType(ancestorNodes(i), Node)
                ' Remove the node if it is still attached, has no children left and is not the last paragraph.
                If child.ParentNode IsNot Nothing And
                    (Not child.IsComposite OrElse Not (CType(child, CompositeNode).HasChildNodes)) And
                    child IsNot lastParagraph Then

                    child.Remove()
                    nodesModified = True

                End If

            Next

        End While

    End Sub

    ''' <summary>
    ''' Used only to step back past tags that sit next to the bookmark start.
    ''' </summary>
    Private Function IsBookmarkNode(ByVal node As Node) As Boolean
        Return node.NodeType = NodeType.BookmarkStart OrElse
                node.NodeType = NodeType.BookmarkEnd
    End Function

    ''' <summary>
    ''' Returns True for bookmark tags so the caller keeps them out of the removal list.
    ''' Hashtable.Add throws on a duplicate key, so each name may appear only once per tag table.
    ''' </summary>
    Private Function StoreIfBookmark(ByVal bookmarkNames As Hashtable,
                                    ByVal bookmarkStarts As Hashtable,
                                    ByVal bookmarkEnds As Hashtable,
                                    ByVal node As Node) As Boolean

        If node.NodeType = NodeType.BookmarkStart Then
            Dim startNode As BookmarkStart = CType(node, BookmarkStart)
            ' Assigning through the indexer overwrites rather than throws, so bookmarkNames acts
            ' as a set of names.
            bookmarkNames(startNode.Name) = Nothing
            bookmarkStarts.Add(startNode.Name, startNode)
            Return True
        ElseIf node.NodeType = NodeType.BookmarkEnd Then
            Dim endNode As BookmarkEnd = CType(node, BookmarkEnd)
            bookmarkNames(endNode.Name) = Nothing
            bookmarkEnds.Add(endNode.Name, endNode)
            Return True
        End If

        Return False

    End Function

    ''' <summary>
    ''' Detaches the tag and drops its entry, and returns the node so MoveBookmarkNode can insert it
    ''' again.
    ''' </summary>
    Private Function RemoveBookmarkNode(ByVal name As String, ByVal bookmarkNodes As Hashtable) As Node
        Dim node As Node = CType(bookmarkNodes(name), Node)
        node.Remove()
        bookmarkNodes.Remove(name)
        Return node
    End Function

    Private Sub MoveBookmarkNode(ByVal name As String, ByVal bookmarkNodes As Hashtable,
                                ByVal para As Paragraph)
        ' Each tag moved here goes in front of tags moved earlier, since PrependChild inserts at
        ' the start of the paragraph.
        para.PrependChild(RemoveBookmarkNode(name, bookmarkNodes))
    End Sub
End Module
