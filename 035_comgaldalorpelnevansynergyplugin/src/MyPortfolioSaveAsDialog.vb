Imports Syncfusion.Windows.Forms.Tools

Partial Public Class MyPortfolioSaveAsDialog

    ''' <summary>
    ''' Shared by every instance of the dialog. Load calls GetMyPortfolioRootNode on it, so it must
    ''' be assigned before the dialog is shown. Only this class can read it back.
    ''' </summary>
    Private Shared mppProvider As IMyPortfolioProvider = Nothing
    Public Shared Property PortfolioProvider() As IMyPortfolioProvider
        Private Get
            Return mppProvider
        End Get
        Set(ByVal value As IMyPortfolioProvider)
            mppProvider = value
        End Set
    End Property

    ''' <summary>
    ''' These plain buttons are only wired up as AcceptButton and CancelButton in Load, and their
    ''' Click events are handled by the same handlers as bbSave and bbCancel.
    ''' </summary>
    Private WithEvents btnSave As New Button
    Private WithEvents btnCancel As New Button

    ''' <summary>
    ''' Backed directly by the text box. Cancel clears it, so a cancelled dialog returns an empty
    ''' label.
    ''' </summary>
    Public Property DataLabel() As String
        Get
            Return txtLabel.Text
        End Get
        Set(ByVal value As String)
            txtLabel.Text = value
        End Set
    End Property

    ''' <summary>
    ''' The result location. It is set only by Save, and only when the selected node has a Tag.
    ''' Otherwise it stays Nothing.
    ''' </summary>
    Private mplLocation As MyPortfolioLocation = Nothing
    Public Property PortfolioLocation() As MyPortfolioLocation
        Get
            Return mplLocation
        End Get
        Set(ByVal value As MyPortfolioLocation)
            mplLocation = value
        End Set
    End Property


    Private Sub MyPortfolioSaveAsDialog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SynergyImages.setTreeViewImages(Me.tvPortfolioTree)

        Me.AcceptButton = Me.btnSave
        Me.CancelButton = Me.btnCancel

        ' If the provider returns no root, the tree is left as the designer built it.
        Dim mpnRoot As MyPortfolioRoot = Me.PortfolioProvider.GetMyPortfolioRootNode()
        If (Not (mpnRoot Is Nothing)) Then
            ''NOTE:  put into separate node just to get the info for the root node though.  
            Dim tnaRoot As TreeNodeAdv = MyPortfolioNodeFactory.Instance.createTreeNodeAdv(mpnRoot, Nothing, False, True)

            If Not (tnaRoot Is Nothing) Then
                ' Keeps only root, solution and folder nodes, because data can be saved only into
                ' those.
                PruneTreeNodes(tnaRoot)
            End If

            ''clean the tree
            Me.tvPortfolioTree.BeginUpdate()
            ' Clearing first leaves the root as the only top-level node. The expand and collapse
            ' handlers rely on Nodes(0) being that root.
            Me.tvPortfolioTree.Nodes.Clear()

            Me.tvPortfolioTree.Nodes.Add(tnaRoot)
            Me.tvPortfolioTree.Nodes(0).Expand()
            Me.tvPortfolioTree.SelectedNode = Me.tvPortfolioTree.Nodes(0)
            Me.tvPortfolioTree.EnsureVisible(Me.tvPortfolioTree.SelectedNode)
            Me.tvPortfolioTree.EndUpdate()
        End If
    End Sub

    ''' <summary>
    ''' Walks the tree depth first. Each child whose Tag is a root, solution or folder is kept and
    ''' recursed into. Any other child is removed along with its whole subtree. For example, a
    ''' folder with children [solution, item, folder] ends up with [solution, folder]. Removals are
    ''' collected first and applied after the loop, because removing nodes inside For Each would
    ''' change the collection being enumerated.
    ''' </summary>
    Private Sub PruneTreeNodes(ByVal tnParent As TreeNodeAdv)
        If Not (tnParent Is Nothing OrElse tnParent.Nodes Is Nothing OrElse tnParent.Nodes.Count <= 0) Then
            Dim lstNodesToRemove As New List(Of TreeNodeAdv)
            For Each mpn As TreeNodeAdv In tnParent.Nodes
                If TypeOf mpn.Tag Is MyPortfolioRoot Or TypeOf mpn.Tag Is MyPortfolioSolution Or TypeOf mpn.Tag Is MyPortfolioFolder Then
                    Me.PruneTreeNodes(mpn)
                Else
                    lstNodesToRemove.Add(mpn)
                End If
            Next

            If (lstNodesToRemove.Count > 0) Then
                For Each tnaRem As TreeNodeAdv In lstNodesToRemove
                    tnaRem.Remove()
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' After expanding, this scrolls to the selection if there is one, and to the root otherwise.
    ''' </summary>
    Private Sub btnExpand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExpandAll.Click
        Me.tvPortfolioTree.ExpandAll()

        If Not Me.tvPortfolioTree.SelectedNode Is Nothing Then
            Me.tvPortfolioTree.EnsureVisible(Me.tvPortfolioTree.SelectedNode)
            Me.tvPortfolioTree.SelectedNode.BringIntoView()
        Else
            Me.tvPortfolioTree.EnsureVisible(Me.tvPortfolioTree.Nodes(0))
            Me.tvPortfolioTree.Nodes(0).BringIntoView()
        End If
    End Sub

    Private Sub btnCollapse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCollapseAll.Click
        Me.tvPortfolioTree.CollapseAll()
        ' Selects the root, since after collapsing any deeper selected node would be hidden.
        Me.tvPortfolioTree.SelectedNode = Me.tvPortfolioTree.Nodes(0)
    End Sub

    ''' <summary>
    ''' Returns OK even when nothing usable is selected, so callers must check PortfolioLocation for
    ''' Nothing. The typed label is kept.
    ''' </summary>
    Private Sub bbSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbSave.Click, btnSave.Click
        Me.PortfolioLocation = Nothing
        If (Not Me.tvPortfolioTree.SelectedNode Is Nothing) AndAlso (Not Me.tvPortfolioTree.SelectedNode.Tag Is Nothing) Then
            Me.PortfolioLocation = New MyPortfolioLocation(CType(Me.tvPortfolioTree.SelectedNode.Tag, MyPortfolioNode))
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub bbCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbCancel.Click, btnCancel.Click
        Me.DataLabel = String.Empty
        Me.PortfolioLocation = Nothing
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnAddFolder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddFolder.Click
        Me.EnableForm(False)

        ' The provider receives the form as its owner and creates the folder under this node. It
        ' returns Nothing when nothing was added, and the tree is then left unchanged.
        Dim mpn As MyPortfolioNode = Me.tvPortfolioTree.SelectedNode.Tag
        Dim mpf1 As MyPortfolioFolder = Me.PortfolioProvider.AddFolder(mpn, Me)

        ''create a new node and add it to the tree
        If (Not mpf1 Is Nothing) Then
            ' The new tree node is built under the selected node and then becomes the selection,
            ' so the next Add nests inside it.
            Dim tnaNew As TreeNodeAdv = MyPortfolioNodeFactory.Instance.createTreeNodeAdv(mpf1, Me.tvPortfolioTree.SelectedNode, True, False)

            Me.tvPortfolioTree.SelectedNode = tnaNew
            Me.tvPortfolioTree.SelectedNode.BringIntoView()
        End If

        Me.EnableForm(True)
    End Sub

    Private Sub btnAddSolution_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddSolution.Click
        Me.EnableForm(False)

        ' Works the same way as adding a folder, except the provider creates a solution.
        Dim mpn As MyPortfolioNode = (CType(Me.tvPortfolioTree.SelectedNode.Tag, MyPortfolioNode))
        Dim mps As MyPortfolioSolution = Me.PortfolioProvider.AddSolution(mpn, Me)

        ''create a new node and add it to the tree
        If Not mps Is Nothing Then
            Dim tnaNew As TreeNodeAdv = MyPortfolioNodeFactory.Instance.createTreeNodeAdv(mps, Me.tvPortfolioTree.SelectedNode, True, False)

            Me.tvPortfolioTree.SelectedNode = tnaNew
            Me.tvPortfolioTree.SelectedNode.BringIntoView()
        End If

        Me.EnableForm(True)
    End Sub

    ''' <summary>
    ''' Disables the form and both button bars while the provider runs, so no second add, save or
    ''' cancel can start meanwhile.
    ''' </summary>
    Private Sub EnableForm(ByVal bEnable As Boolean)
        Me.Enabled = bEnable
        Me.barBottom.Enabled = bEnable
        Me.barRight.Enabled = bEnable
    End Sub

End Class
