Imports com.galdalor.pelnevan.synergy.pluginAPI
Imports System.Web
''' <summary>
''' Fills three read-only views from one portfolio node: the Summary labels, the Components tree and
''' the Metadata grid.
''' </summary>
Public Class frmMyPortfolioSolutionDetails
    ''' <summary>
    ''' The node shown last, kept only so that setDetailsData can tell whether a different node has
    ''' been passed.
    ''' </summary>
    Private mpData As MyPortfolioNode = Nothing

    Public Sub New()

        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Always empties the tree and the grid first, so a Nothing or non-solution node leaves both
    ''' empty, while the Summary labels keep whatever text they last had.
    ''' </summary>
    Public Sub setDetailsData(ByVal mpNode As MyPortfolioNode)
        'Clear the treeviews and gridviews
        'Clear the Components tree view
        tvComponents.Nodes.Clear()

        'Clear the Metadata grid view
        gridMetaData.Rows.Clear()
        ' Gives the grid a name column and a value column, which setGridView fills by adding
        ' two-string rows.
        gridMetaData.ColumnCount = 2

        Dim objSolution As MyPortfolioSolution
        'Add the new data
        If Not IsNothing(mpNode) AndAlso TypeOf (mpNode) Is MyPortfolioSolution Then
            objSolution = DirectCast(mpNode, MyPortfolioSolution)

            ' Label and CustomerName are URL-decoded, so "Acme%20Corp" or "Acme+Corp" shows as
            ' "Acme Corp"; OpportunityID and SolutionState are shown as stored.
            lblSolutionNameValue.Text = HttpUtility.UrlDecode(objSolution.Label)
            lblCustomerNameValue.Text = HttpUtility.UrlDecode(objSolution.CustomerName)
            lblOpportunityIDValue.Text = objSolution.OpportunityID
            lblStateValue.Text = objSolution.SolutionState
            lblPublishedValue.Text = IIf(objSolution.Published = True, "Yes", "No")

            'Set the treeview
            setTreeView(tvComponents, mpNode)

            'Set the metadata
            setGridView(gridMetaData, objSolution.MetaData)
        End If

        ' The comparison is by reference: passing the same node again keeps the user's current
        ' tab, and only a different node returns the view to Summary.
        If mpNode IsNot mpData Then
            tabControl.SelectTab(0)
        End If
        mpData = mpNode
    End Sub

    'Sets the components treeview
    Private Sub setTreeView(ByVal tv As Syncfusion.Windows.Forms.Tools.TreeViewAdv, ByVal mpNode As MyPortfolioNode)
        ' Repainting is held off until EndUpdate, after the tree has been rebuilt.
        tv.BeginUpdate()

        'Set hardware, software and services images
        SynergyImages.setTreeViewImages(tv)

        tv.Nodes.Clear()

        'Create the lists for the different component types
        Dim hardwareList As New ArrayList
        Dim softwareList As New ArrayList
        Dim servicesList As New ArrayList

        Dim topNode As Syncfusion.Windows.Forms.Tools.TreeNodeAdv

        'Go through the data stored for the row
        If Not IsNothing(mpNode) Then
            'Iterate over the children and add each to the correct lists
            If mpNode.HasChildren Then
                ' Children of any other type are skipped, and each list keeps the order of
                ' mpNode.Children.
                For Each obj As MyPortfolioNode In mpNode.Children
                    If TypeOf obj Is MyPortfolioHardware Then
                        hardwareList.Add(obj)
                    ElseIf TypeOf obj Is MyPortfolioSoftware Then
                        softwareList.Add(obj)
                    ElseIf TypeOf obj Is MyPortfolioServices Then
                        servicesList.Add(obj)
                    End If
                Next

            End If

            'Create the tree node for the parent node
            topNode = MyPortfolioNodeFactory.Instance.createTreeNodeAdv(mpNode, Nothing, True, True)

            If Not IsNothing(topNode) Then
                ' Drops any child nodes so that the top node holds only the group nodes added
                ' below.
                topNode.Nodes.Clear()

                'Add the components if any
                addComponentsToTree(topNode, hardwareList, "Hardware")
                ' The calls add the groups in this order, so Hardware, Software and Services
                ' always appear in this sequence.
                addComponentsToTree(topNode, softwareList, "Software")
                addComponentsToTree(topNode, servicesList, "Services")

                tv.Nodes.Add(topNode)
                tv.ExpandAll()
                ' Selects the solution's root node and scrolls it into view.
                tv.SelectedNode = tv.Nodes(0)
                tv.EnsureVisible(tv.SelectedNode)
            End If

        End If

        tv.EndUpdate()
    End Sub

    'Adds components to the tree 
    Private Sub addComponentsToTree(ByVal tnParent As Syncfusion.Windows.Forms.Tools.TreeNodeAdv, ByVal arrComponents As ArrayList, ByVal strLabel As String)
        ' An empty group adds no label node at all.
        If arrComponents.Count > 0 Then
            'Add the label node to the parent node
            Dim mpTmp As MyPortfolioNode = arrComponents.Item(0)
            ' The group heading is built from the group's first component, then its text is
            ' replaced by the group name.
            Dim tnLabel As Syncfusion.Windows.Forms.Tools.TreeNodeAdv = MyPortfolioNodeFactory.Instance.createTreeNodeAdv(mpTmp, tnParent, True, True)
            tnLabel.Text = strLabel

            For Each componentNode As MyPortfolioNode In arrComponents
                Dim tnChild As Syncfusion.Windows.Forms.Tools.TreeNodeAdv = MyPortfolioNodeFactory.Instance.createTreeNodeAdv(componentNode, tnLabel, True, True)
            Next

        End If
    End Sub

    'Sets the grid for metadata
    Private Sub setGridView(ByVal gv As DataGridView, ByVal mpNode As MyPortfolioNode)
        'Clear the grid
        gv.Rows.Clear()

        ' Holds String() {key, value} pairs kept sorted by key as each one is inserted.
        Dim arrMetadata As ArrayList = New ArrayList
        Dim strTmp As String
        Dim intTmp As Integer
        Dim intIndex As Integer = -1

        For Each objNode As MyPortfolioNode In mpNode.Children
            'Because the string in the url format is name:value, save the index of ":" as the var intTmp
            strTmp = HttpUtility.UrlDecode(objNode.Label)
            ' The label is split at its first colon, so "Region: West:2" gives key "Region" and
            ' value "West:2".
            intTmp = strTmp.IndexOf(":")
            'If intTmp is less than 0, then the ":" is not in the string
            If intTmp < 0 Then
                Continue For
            End If

            Dim strKey As String = strTmp.Substring(0, intTmp).Trim
            Dim strValue As String = strTmp.Substring(intTmp + 1).Trim
            Dim i As Integer

            'Find the place to insert the key value pair so that it is alphabetical
            intIndex = -1
            ' Finds the first stored key that sorts after the new one and inserts before it, so
            ' equal keys keep their arrival order: keys "b", "a", "b" end up as a, b, b.
            For i = 0 To arrMetadata.Count - 1
                Dim strTmpArr As String() = arrMetadata(i)

                If strKey.CompareTo(strTmpArr(0)) < 0 Then
                    intIndex = i
                    Exit For
                End If
            Next

            If intIndex >= 0 Then
                arrMetadata.Insert(intIndex, New String() {strKey, strValue})
            Else
                arrMetadata.Add(New String() {strKey, strValue})
            End If

        Next

        For Each strArr As String() In arrMetadata
            ' Each pair fills one row, key in the first column and value in the second.
            gv.Rows.Add(strArr)
        Next
    End Sub

    Private Sub tvComponents_ShowContextMenu(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.ShowContextMenuEventArgs) Handles tvComponents.ShowContextMenu
        ' Cancelling the event keeps the tree from showing any context menu.
        e.Cancel = True
    End Sub
End Class
