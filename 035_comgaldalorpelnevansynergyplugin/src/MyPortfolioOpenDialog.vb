''' <summary>
''' Holds the open dialog's behaviour, while the designer part builds the controls. The caller sets
''' Plugin and ShowRadioButtons before showing the dialog, then reads DialogResult and DataNode
''' after it closes.
''' </summary>
Public Class MyPortfolioOpenDialog
    ' properties to return information about what parts of the portfolio to open
    '
    Private Shared mppProvider As IMyPortfolioProvider = Nothing
    ''' <summary>
    ''' The provider object that will be used to populate the tree when the tree is refreshed.  The tree will not
    ''' be initialzed unless the provider is set.
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Shared Property PortfolioProvider() As IMyPortfolioProvider
        Private Get
            ' The getter is private, so only this class reads the provider. Because the field is
            ' Shared, every dialog instance builds its tree from the same provider.
            Return mppProvider
        End Get
        Set(ByVal value As IMyPortfolioProvider)
            mppProvider = value
        End Set
    End Property

    ''' <summary>
    ''' Node to be opened
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ReadOnly Property DataNode() As MyPortfolioDataRootNode
        Get
            ' Returns Nothing unless the selected node's Tag is a MyPortfolioDataRootNode. Cancel,
            ' and Open with the button disabled, both clear the selection, so in those cases this
            ' always returns Nothing.
            Dim mpdrnData As MyPortfolioDataRootNode = Nothing

            If Not tvPortfolioTree.SelectedNode Is Nothing AndAlso TypeOf (tvPortfolioTree.SelectedNode.Tag) Is MyPortfolioDataRootNode Then
                mpdrnData = DirectCast(tvPortfolioTree.SelectedNode.Tag, MyPortfolioDataRootNode)
            End If

            Return mpdrnData
        End Get
    End Property

    ''' <summary>
    ''' plugin to be used to check to see if the node's tree should be shown
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Private spPlugin As SynergyPlugin = Nothing
    Public Property Plugin() As SynergyPlugin
        Set(ByVal value As SynergyPlugin)
            spPlugin = value
        End Set
        Get
            Return spPlugin
        End Get
    End Property
    'If ShowRadioButtons is false, the user will not have the option to show all data
    '
    Private bShowRadioButtons As Boolean = False
    Public Property ShowRadioButtons() As Boolean
        Set(ByVal value As Boolean)
            bShowRadioButtons = value
        End Set
        Get
            Return bShowRadioButtons
        End Get
    End Property

    Private Sub MyPortfolioSaveAsDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SynergyImages.setTreeViewImages(tvPortfolioTree)

        ' btnOpen and btnCancel are plain Buttons declared below, not the bar buttons. Their Click
        ' events go to the same handlers as the bar buttons, so Enter and Escape share the bar
        ' buttons' logic.
        Me.AcceptButton = btnOpen
        Me.CancelButton = btnCancel
        If Me.Plugin Is Nothing Then
            Me.ShowRadioButtons = False
        End If

        radFilterData.Visible = Me.ShowRadioButtons
        radShowAllData.Visible = Me.ShowRadioButtons
        ' With the choice hidden, filtering is on exactly when a plugin exists. Setting Checked
        ' here can raise CheckedChanged and rebuild the tree before the RefreshTree call below.
        If Not Me.ShowRadioButtons Then
            radFilterData.Checked = Not Me.Plugin Is Nothing
            radShowAllData.Checked = Me.Plugin Is Nothing
        End If

        RefreshTree()
    End Sub

    Private mplLocation As MyPortfolioLocation = Nothing
    Private Sub RefreshTree()
        ' Rebuilds the whole tree from the provider on each call. Nodes(0) below is the new root
        ' node, which is expanded and selected so the Open button state is recomputed.
        If PortfolioProvider Is Nothing Then
            Return
        End If
        Dim mprnRoot As MyPortfolioRoot = PortfolioProvider.GetMyPortfolioRootNode()
        If Not mprnRoot Is Nothing Then
            Dim tnaRoot As Syncfusion.Windows.Forms.Tools.TreeNodeAdv = MyPortfolioNodeFactory.Instance.createTreeNodeAdv(mprnRoot, Nothing, False, True)
            If tnaRoot Is Nothing Then
                Return
            End If
            PruneTreeNodes(tnaRoot)

            tvPortfolioTree.BeginUpdate()
            tvPortfolioTree.Nodes.Clear()
            tvPortfolioTree.Nodes.Add(tnaRoot)

            tvPortfolioTree.Nodes(0).Expand()
            tvPortfolioTree.SelectedNode = tvPortfolioTree.Nodes(0)
            tvPortfolioTree.EnsureVisible(tvPortfolioTree.SelectedNode)
            tvPortfolioTree.EndUpdate()
        End If
    End Sub

    ''' <summary>
    ''' Prunes recursively, removing only children of tnParent. The node passed in is never removed,
    ''' so the top root stays even when everything under it is pruned away.
    ''' </summary>
    Private Sub PruneTreeNodes(ByVal tnParent As Syncfusion.Windows.Forms.Tools.TreeNodeAdv)

        If Not tnParent Is Nothing AndAlso Not tnParent.Nodes Is Nothing AndAlso tnParent.Nodes.Count > 0 Then
            Dim tnaToBeRemoved As List(Of Syncfusion.Windows.Forms.Tools.TreeNodeAdv) = New List(Of Syncfusion.Windows.Forms.Tools.TreeNodeAdv)
            Dim tnaItr As Syncfusion.Windows.Forms.Tools.TreeNodeAdv

            For Each tnaItr In tnParent.Nodes
                ' Container nodes are pruned first and then checked for emptiness. The nested call
                ' has already removed its own rejected children, so the count reflects the pruned
                ' result. For example, a folder whose only child is a data node the plugin rejects
                ' loses that child and is then removed itself.
                If TypeOf tnaItr.Tag Is MyPortfolioRoot Or TypeOf tnaItr.Tag Is MyPortfolioSolution Or TypeOf tnaItr.Tag Is MyPortfolioFolder Then
                    '
                    ' some nodes have to get displayed in order for their
                    ' children to be shown
                    PruneTreeNodes(tnaItr)
                    If tnaItr.Nodes.Count <= 0 Then
                        tnaToBeRemoved.Add(tnaItr)
                    End If
                ElseIf TypeOf tnaItr.Tag Is MyPortfolioDataRootNode Then
                    ' Data nodes are filtered only when a plugin is set and the filter radio is
                    ' checked. Data nodes that are kept have their children cleared, so they
                    ' always appear as leaves.
                    If Not Me.Plugin Is Nothing And radFilterData.Checked Then
                        Dim mpdrnData As MyPortfolioDataRootNode = DirectCast(tnaItr.Tag, MyPortfolioDataRootNode)
                        If Not Plugin.canHandleMyPortfolioData(mpdrnData) Then
                            tnaToBeRemoved.Add(tnaItr)
                        Else
                            tnaItr.Nodes.Clear()
                        End If
                    Else
                        tnaItr.Nodes.Clear()
                    End If
                Else
                    ' Nodes with any other kind of Tag are always dropped.
                    tnaToBeRemoved.Add(tnaItr)
                End If
            Next
            ' Removal is deferred until after the loop, so that the collection being enumerated is
            ' not changed during the For Each.
            If tnaToBeRemoved.Count > 0 Then
                For Each tnaItr In tnaToBeRemoved
                    tnaItr.Remove()
                Next
            End If
        End If
    End Sub

    Private Sub bbOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbOpen.Click, btnOpen.Click
        ' Keeps DialogResult OK but clears the selection when no data node is chosen, so DataNode
        ' returns Nothing.
        If Not btnOpen.Enabled Then
            tvPortfolioTree.SelectedNode = Nothing
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub bbCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbCancel.Click, btnCancel.Click
        tvPortfolioTree.SelectedNode = Nothing
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnExpandAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExpandAll.Click
        tvPortfolioTree.ExpandAll()
        If Not tvPortfolioTree.SelectedNode Is Nothing Then
            tvPortfolioTree.EnsureVisible(tvPortfolioTree.SelectedNode)
            tvPortfolioTree.SelectedNode.BringIntoView()
        ElseIf tvPortfolioTree.Nodes.Count > 0 Then
            ' With no selection, the root node is scrolled into view instead.
            tvPortfolioTree.EnsureVisible(tvPortfolioTree.Nodes(0))
            tvPortfolioTree.Nodes(0).BringIntoView()
        End If
    End Sub

    Private Sub btnCollapseAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCollapseAll.Click
        tvPortfolioTree.CollapseAll()
        If tvPortfolioTree.Nodes.Count > 0 Then
            tvPortfolioTree.SelectedNode = tvPortfolioTree.Nodes(0)
        End If
    End Sub

    Private Sub tvPortfolioTree_AfterSelect(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tvPortfolioTree.AfterSelect

        Dim bEnabled As Boolean = False
        ' Open is enabled only for data nodes; folders, solutions and the root keep both open
        ' buttons disabled.
        If Not tvPortfolioTree.SelectedNode Is Nothing AndAlso TypeOf (tvPortfolioTree.SelectedNode.Tag) Is MyPortfolioDataRootNode Then
            bEnabled = True
        End If
        bbOpen.Enabled = bEnabled
        btnOpen.Enabled = bEnabled

    End Sub

    Private Sub tvPortfolioTree_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tvPortfolioTree.DoubleClick
        ' A double-click opens the item only when the current selection has enabled Open.
        If btnOpen.Enabled Then
            bbOpen_Click(Nothing, Nothing)
        End If

    End Sub

    Private WithEvents btnOpen As New System.Windows.Forms.Button()
    Private WithEvents btnCancel As New System.Windows.Forms.Button()
    ''' <summary>
    ''' Switching between the radio buttons raises this event on both of them, so the tree may be
    ''' rebuilt once for each.
    ''' </summary>
    Private Sub radButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radFilterData.CheckedChanged, _
                                                                                                        radShowAllData.CheckedChanged

        RefreshTree()
    End Sub
End Class
