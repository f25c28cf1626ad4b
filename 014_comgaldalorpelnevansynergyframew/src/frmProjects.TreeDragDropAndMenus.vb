Imports com.galdalor.pelnevan.synergy.bootStrap
Imports com.galdalor.pelnevan.synergy.common
Imports com.galdalor.pelnevan.synergy.common.PerformanceManagerNameSpace
Imports com.galdalor.pelnevan.synergy.commonForms
Imports com.galdalor.pelnevan.synergy.database
Imports com.galdalor.pelnevan.synergy.pluginAPI
Imports Syncfusion.Windows.Forms.Tools

Partial Public Class frmProjects
    Inherits SynergyForm
    Implements IMyPortfolioProvider

    '   VariaBLES
#Region " Variables "

#End Region

    'Drag highlight implementation

    '   HandlES
#Region " Handles "

    ''' <summary>
    ''' Marks matches by checking their tree nodes rather than by filtering, so results show as
    ''' check marks and the first match becomes the selection.
    ''' </summary>
    Private Sub FindByText()
        Dim oNode As TreeNodeAdv
        ' Batches all check and scroll changes into one repaint; EndUpdate runs whether or not
        ' anything matched.
        Me.tvProjects.BeginUpdate()
        ' An empty or all-blank search skips the walk, so no node is checked.
        If Len(Trim(tbSearch.Text)) > 0 Then
            ' Only the children of each top-level node are tested, so top-level nodes themselves
            ' can never match.
            For Each oNode In Me.tvProjects.Nodes
                FindRecursive(oNode)
            Next
        End If
        ' Scrolling to the first node and then to the first checked node puts the first match in
        ' view with the view starting from the top.
        If Me.tvProjects.CheckedNodes.Count > 0 Then
            tvProjects.Nodes(0).BringIntoView()
            tvProjects.CheckedNodes(0).BringIntoView()
            tvProjects.Focus()
        End If
        Me.tvProjects.EndUpdate()
    End Sub
    ''' <summary>
    ''' Depth-first walk that also descends into nodes that matched, so a match nested under another
    ''' match is still found.
    ''' </summary>
    Private Sub FindRecursive(ByVal tNode As TreeNodeAdv)
        Dim tmpNode As TreeNodeAdv
        For Each tmpNode In tNode.Nodes
            ' Case-insensitive substring test: for node text "Core Router" and search "rout",
            ' InStr("core router", "rout") gives 6, which is greater than 0, so the node matches.
            If InStr(LCase(tmpNode.Text), LCase(Me.tbSearch.Text)) > 0 Then
                ' Only the first match becomes the selected node, because after that at least one
                ' node is checked.
                If tvProjects.CheckedNodes.Count <= 0 Then
                    tvProjects.SelectedNode = tmpNode
                End If
                tmpNode.Checked = True
                tmpNode.BringIntoView()
            End If
            FindRecursive(tmpNode)
        Next
    End Sub

    ''' <summary>
    ''' DoubleClick carries no coordinates, so the node is found from the screen cursor position
    ''' converted to tree client coordinates.
    ''' </summary>
    Private Sub tvProjects_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles tvProjects.DoubleClick
        Dim mouse_position As Point
        Dim tree_point As Point
        Dim node As TreeNodeAdv
        mouse_position = Windows.Forms.Cursor.Position
        tree_point = tvProjects.PointToClient(mouse_position)

        ' Get the node that was clicked.
        node = tvProjects.PointToNode(tree_point)
        ' See if we got a node.
        If node Is Nothing Then Exit Sub

        ' Acts only when the double-clicked node is also the selected one, so a double-click that
        ' lands on a different node does nothing.
        If node Is tvProjects.SelectedNode Then
            If tvProjects.SelectedNode.IsSelected Then
                ' Every tree node's Tag is expected to hold a MyPortfolioNode; the checks below
                ' compare exact types, so a subclass of a listed type matches no branch.
                Dim tmp As MyPortfolioNode = CType(tvProjects.SelectedNode.Tag, MyPortfolioNode)
                Dim tmpType As Type = tmp.GetType

                If tmpType Is GetType(MyPortfolioNote) Then
                    Dim mpNote As MyPortfolioNote = CType(tvProjects.SelectedNode.Tag, MyPortfolioNote)
                    doEditNote(mpNote)
                ElseIf tmpType Is GetType(MyPortfolioHardware) Then
                    ' The dialog is filled with the current name, and an edit counts only when the
                    ' returned name differs from it; Label and TextData are kept equal to that
                    ' name.
                    Dim orig As String
                    orig = tvProjects.SelectedNode.Text
                    Dim frmAddHardware As New frmAddHardware
                    frmAddHardware.tbOriginalHardwareName.Text = orig
                    frmAddHardware.ShowDialog(Me)
                    If frmAddHardware.tbHardwareName.Text <> orig Then
                        tmp.TextData = frmAddHardware.tbHardwareName.Text
                        tmp.Label = tmp.TextData
                        tvProjects.SelectedNode.Text = tmp.TextData
                        btnSave.Enabled = True
                    End If
                    ' Dialogs are created on every double-click and closed and disposed here after
                    ' their values have been read.
                    frmAddHardware.Close()
                    frmAddHardware.Dispose()
                ElseIf tmpType Is GetType(MyPortfolioSoftware) Then
                    ' Same rename flow as hardware, using the software dialog.
                    Dim orig As String
                    orig = tvProjects.SelectedNode.Text
                    Dim frmAddSoftware As New frmAddSoftware
                    frmAddSoftware.tbOriginalSoftwareName.Text = orig
                    frmAddSoftware.ShowDialog(Me)
                    If frmAddSoftware.tbSoftwareName.Text <> orig Then
                        tmp.TextData = frmAddSoftware.tbSoftwareName.Text
                        tmp.Label = tmp.TextData
                        tvProjects.SelectedNode.Text = tmp.TextData
                        btnSave.Enabled = True
                    End If
                    frmAddSoftware.Close()
                    frmAddSoftware.Dispose()

                ElseIf tmpType Is GetType(MyPortfolioServices) Then
                    ' Same rename flow as hardware, using the services dialog.
                    Dim orig As String
                    orig = tvProjects.SelectedNode.Text
                    Dim frmAddService As New frmAddServices
                    frmAddService.tbOriginalServiceName.Text = orig
                    frmAddService.ShowDialog(Me)
                    If frmAddService.tbServiceName.Text <> orig Then
                        tmp.TextData = frmAddService.tbServiceName.Text
                        tmp.Label = tmp.TextData
                        tvProjects.SelectedNode.Text = tmp.TextData
                        btnSave.Enabled = True
                    End If
                    frmAddService.Close()
                    frmAddService.Dispose()
                ElseIf tmpType Is GetType(MyPortfolioAppointment) Then
                    ' Appointments are rebuilt as a new tree node rather than renamed in place.
                    handle_Edit_Appointment(tvProjects.SelectedNode)
                ElseIf tmpType Is GetType(MyPortfolioDataRootNode) Then
                    Dim rootTmp As MyPortfolioDataRootNode = CType(tmp, MyPortfolioDataRootNode)
                    ' Data root nodes are handed to the plugin manager instead of being edited
                    ' here.
                    SynergyPluginManager.handleMyPortfolioDoubleClick(rootTmp)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Expects tnNode to be the selected node: its position is read from SelectedNode while the
    ''' node inserted and removed is tnNode.
    ''' </summary>
    Public Sub handle_Edit_Appointment(ByVal tnNode As TreeNodeAdv)
        Dim mA As MyPortfolioAppointment = CType(tnNode.Tag, MyPortfolioAppointment)

        Dim did_one_change As Boolean = False

        ' Load the current settings of the appointment.
        Dim app_name As String = mA.Label
        ' Round-tripping through ToShortDateString drops the time of day, so 14:30 on a day
        ' becomes midnight of that day, and the date picker is compared against that midnight
        ' value.
        Dim app_date As DateTime = CType(mA.DateTime.ToShortDateString, DateTime)
        Dim app_reminder As Boolean = mA.RemindMe

        Dim frmAA As New frmAddAppointment
        frmAA.tbAppointmentName.Text = app_name
        frmAA.dtpAppointmentDate.Value = app_date
        frmAA.cbRemindMe.Checked = app_reminder


        ' Name, date and reminder are compared one by one after the dialog closes; any single
        ' difference marks the appointment as changed.
        frmAA.ShowDialog(Me)

        ' -------- the appointment name has changed ----------
        If frmAA.tbAppointmentName.Text <> app_name Then
            mA.Label = frmAA.tbAppointmentName.Text
            mA.TextData = mA.Label
            did_one_change = True
        End If
        ' ------- the appointment date has changed --------
        If frmAA.dtpAppointmentDate.Value <> app_date Then
            mA.DateTime = frmAA.dtpAppointmentDate.Value
            did_one_change = True
        End If
        ' ------- the appointment reminder-me flag has changed --------
        If frmAA.cbRemindMe.Checked <> app_reminder Then
            mA.RemindMe = frmAA.cbRemindMe.Checked
            did_one_change = True
        End If

        ' A changed appointment is given a fresh tree node so its displayed form is built again
        ' from the updated model object.
        If did_one_change Then
            ' The appointment changed, rebuild/repaint/update the modifications.
            Dim newNode As TreeNodeAdv = MyPortfolioNodeFactory.Instance.createTreeNodeAdv(mA, Nothing, bDisplayAllNodes, False)
            ' Example: old node at index 2; inserting at 2 moves it to 3, and removing it leaves
            ' the new node at index 2, where the old one was.
            Dim position As Integer = tvProjects.SelectedNode.Index

            tvProjects.BeginUpdate()
            ' Inserting before removing keeps the parent's child list from ever losing its place
            ' for the node.
            tnNode.Parent.Nodes.Insert(position, newNode) 'Add work product
            tvProjects.SelectedNode = newNode
            tvProjects.SelectedNode.Expand()
            tnNode.Parent.Nodes.Remove(tnNode) 'remove selected node 
            tvProjects.EndUpdate()

            ' updateDetails refreshes the detail view after the selection has moved to the new
            ' node.
            btnSave.Enabled = True
            updateDetails()
        End If
        frmAA.Close()
        frmAA.Dispose()
    End Sub

    ''' <summary>
    ''' Every drag offered from the tree is a move; copying by drag is not offered.
    ''' </summary>
    Public Sub tvProjects_ItemDrag(ByVal sender As Object, ByVal e As ItemDragEventArgs) Handles tvProjects.ItemDrag
        ' Do the drag and drop, with a move effect.
        DoDragDrop(e.Item, DragDropEffects.Move)
    End Sub

    Public Sub tvProjects_DragEnter(ByVal sender As Object, ByVal e As DragEventArgs) Handles tvProjects.DragEnter
        ' Allow the user to Move.
        e.Effect = DragDropEffects.Move
    End Sub
    ''' <summary>
    ''' Runs repeatedly during a drag; it decides the drop effect and the highlight, and it records
    ''' the node that DragDrop will move.
    ''' </summary>
    Public Sub tvProjects_DragOver(ByVal sender As Object, ByVal e As DragEventArgs) Handles tvProjects.DragOver
        Dim RtnVal As Boolean = False
        Dim nodeFilteredDestination As TreeNodeAdv = Nothing

        ' Check whether the node being dragged over is a valid target,
        ' it has to be the parent of the selected node or its siblings
        Dim dest = tvProjects.PointToClient(New Point(e.X, e.Y))
        ' Cleared on every pass so that data which is not tree nodes leaves no stale source
        ' behind.
        currentSourceNode = Nothing

        ' Only a drag carrying a TreeNodeAdv array is considered; anything else gets no drop
        ' effect.
        If e.Data.GetDataPresent(GetType(TreeNodeAdv())) Then
            ' Get the node at the position where the user is dragging over the control
            nodeFilteredDestination = tvProjects.GetNodeAtPoint(dest)
            ' dragging multiple nodes, we need the current node being dragged over, for the purpose of setting the highlight
            currentSourceNode = tvProjects.SelectedNode

            ' check to make sure something is selected and new destination differ from whats dragged
            If nodeFilteredDestination IsNot Nothing AndAlso (Not nodeFilteredDestination Is currentSourceNode.Parent And Not nodeFilteredDestination.IsParent(currentSourceNode)) AndAlso Not isSameOrDescendant(nodeFilteredDestination, currentSourceNode) Then
                ' Whether the destination may hold the dragged item is decided by the model
                ' objects in the Tags, not by the tree nodes.
                RtnVal = currentSourceNode.Tag.isValidParent(nodeFilteredDestination.Tag)
                'Set highlight on the node 
                treeViewHighlightTracker.SetHighlightNode(nodeFilteredDestination, dest)

            End If
        Else
            ' Data that is not tree nodes can never be dropped.
            RtnVal = False
        End If
        'if we can drag to it is a move of highlight
        If RtnVal Then
            ' None makes the pointer show no-drop and keeps DragDrop from firing for this
            ' position.
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If

    End Sub

    Private Function isSameOrDescendant(ByVal node As TreeNodeAdv, ByVal ancestor As TreeNodeAdv) As Boolean
        Dim walk As TreeNodeAdv = node
        While walk IsNot Nothing
            If walk Is ancestor Then Return True
            walk = walk.Parent
        End While
        Return False
    End Function

    ''' <summary>
    ''' Moves by cloning: a copy of the source model is made and attached under the destination,
    ''' then the original is taken out of both the model and the tree.
    ''' </summary>
    Public Sub TreeView_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles tvProjects.DragDrop
        ' Cleared first so the highlight is gone even though the rest of the handler runs only for
        ' tree-node data.
        treeViewHighlightTracker.ClearHighlightNode()
        If e.Data.GetDataPresent(GetType(TreeNodeAdv())) Then

            ' Get the destination node at which we will drop the nodes.
            Dim nodeFilteredDestination As TreeNodeAdv
            ' Same point conversion as DragOver; this code takes the destination node found there
            ' as a valid target because DragOver allowed the Move effect there.
            nodeFilteredDestination = tvProjects.GetNodeAtPoint(tvProjects.PointToClient(New Point(e.X, e.Y)))

            ' Copy the nodes over.
            Dim mSourceNode As MyPortfolioNode
            Dim mSourceNodeClone As MyPortfolioNode
            Dim mDestNode As MyPortfolioNode

            'make a clone of the dragged node (currentSourceNode.tag)
            mSourceNodeClone = MyPortfolioNodeFactory.Instance.cloneNode(currentSourceNode.Tag)
            mDestNode = nodeFilteredDestination.Tag
            'Set the parent node to be mDestNode
            mSourceNodeClone.Parent = mDestNode

            ' create a new treevewadv node with the updated clone
            Dim newTreeNodeAdvNode As TreeNodeAdv
            ' The factory builds the new tree node from the clone, and the node is then added
            ' under the destination here.
            newTreeNodeAdvNode = MyPortfolioNodeFactory.Instance.createTreeNodeAdv(mSourceNodeClone, Nothing, bDisplayAllNodes, False)

            'Add work product
            nodeFilteredDestination.Nodes.Add(newTreeNodeAdvNode)
            nodeFilteredDestination.Expand()
            ' Checking both destination and moved node leaves a visible mark on where the item
            ' went.
            nodeFilteredDestination.Checked = True
            newTreeNodeAdvNode.Checked = True
            tvProjects.SelectedNode = newTreeNodeAdvNode

            ' The source model comes out of its old parent's Children list as well as the tree, so
            ' the model and the tree agree after the move.
            mSourceNode = currentSourceNode.Tag
            'remove the source node from its parent.
            mSourceNode.Parent.Children.Remove(mSourceNode)
            'remove current tree node from the work product
            currentSourceNode.Remove()

            btnSave.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Leaving the tree during a drag removes the target highlight.
    ''' </summary>
    Private Sub treeViewAdv_DragLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tvProjects.DragLeave
        treeViewHighlightTracker.ClearHighlightNode()
    End Sub

    ''' <summary>
    ''' Escape cancels the whole drag and clears the highlight, since no DragDrop or DragLeave
    ''' cleanup follows a cancel from here.
    ''' </summary>
    Private Sub treeViewAdv_QueryContinueDrag(sender As Object, e As System.Windows.Forms.QueryContinueDragEventArgs) Handles tvProjects.QueryContinueDrag
        If (e.EscapePressed) Then
            e.Action = DragAction.Cancel
            treeViewHighlightTracker.ClearHighlightNode()
        End If
    End Sub


    ''' <summary>
    ''' Right and other non-left clicks select the node under the pointer, so the MouseUp menu code,
    ''' which reads SelectedNode, acts on the clicked node.
    ''' </summary>
    Private Sub tvProjects_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tvProjects.MouseDown

        If e.Button <> Windows.Forms.MouseButtons.Left Then
            ' Select the node the user clicked

            ' Get the node that the user clicked.
            Dim point As New Point(e.X, e.Y)
            Dim clickedNode As TreeNodeAdv = tvProjects.PointToNode(point)
            If Not clickedNode Is Nothing Then

                'Work around to deal with syncfusion bug in DeSelecting node relative to highlight.
                Dim tmp As String = clickedNode.Text
                ' The text is blanked and restored inside one BeginUpdate/EndUpdate pair, so the
                ' change never shows on screen.
                tvProjects.BeginUpdate()
                clickedNode.Text = String.Empty ' This kludge fools the control into not failing with the invisible Node (after search on a text)
                tvProjects.SelectedNode = clickedNode
                clickedNode.Text = tmp
                tvProjects.EndUpdate()

            End If
        End If
    End Sub

    ''' <summary>
    ''' Chooses a context menu by the exact type of the selected node's model object and sets which
    ''' items are shown or enabled first.
    ''' </summary>
    Private Sub tvProjects_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tvProjects.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then

            Dim point As New Point(e.X, e.Y)
            Dim clickedNode As TreeNodeAdv
            ' Uses the selection made on MouseDown rather than hit-testing again; with no
            ' selection no menu opens.
            clickedNode = tvProjects.SelectedNode

            ' Find the node that was clicked.
            If clickedNode Is Nothing Then
                Return
            End If
            Dim nodeType As Type = CType(clickedNode.Tag, Object).GetType

            'paste check
            'make sure destination and source are different and the destination is a valid parent of the source
            Dim RtnVal As Object
            ' Declared Object but only ever holds a Boolean; it feeds the Paste items of several
            ' menus.
            RtnVal = True

            ' Paste is enabled only when a candidate node exists and its model accepts the
            ' right-clicked node's model as parent.
            If Not m_OldSelectNode Is Nothing Then
                If m_OldSelectNode.Tag.isValidParent(clickedNode.Tag) Then
                    RtnVal = True

                Else
                    RtnVal = False
                End If
            Else
                RtnVal = False
            End If


            ' The root keeps Paste and hides Cut, Copy, Delete and Rename.
            If nodeType Is GetType(MyPortfolioRoot) Then
                ' Option for paste enabled.
                mnuProjectsCut.Visible = False
                mnuProjectsCopy.Visible = False
                mnuProjectsDelete.Visible = False
                mnuProjectsRenameProjectFolder.Visible = False
                mnuProjectsPaste.Enabled = RtnVal

                mnuProjects.Show(Me.tvProjects, point)
            ElseIf nodeType Is GetType(MyPortfolioFolder) Then
                Dim f As MyPortfolioFolder = CType(clickedNode.Tag, MyPortfolioFolder)
                ' System folders hide Cut, Copy, Delete and Rename; other folders show them.
                Dim enbl As Boolean = Not f.SystemFolder
                mnuProjectsCut.Visible = enbl
                mnuProjectsCopy.Visible = enbl
                mnuProjectsDelete.Visible = enbl
                mnuProjectsRenameProjectFolder.Visible = enbl
                mnuProjectsPaste.Enabled = RtnVal

                mnuProjects.Show(Me.tvProjects, point)

                ' Import option - see if we're nested in a solution.
                Dim ptr As MyPortfolioSolution = MyPortfolioUtil.findContainingSolution(f)
                mnuProjectsImportSolution.Visible = ptr Is Nothing
                mnuProjectsImportSolution.Enabled = ptr Is Nothing

            ElseIf nodeType Is GetType(MyPortfolioNote) Then
                '' The clicked node has a note.
                mnuNotes.Show(Me.tvProjects, point)
            ElseIf nodeType Is GetType(MyPortfolioAppointment) Then
                mnuAppointments.Show(Me.tvProjects, point)
            ElseIf nodeType Is GetType(MyPortfolioSolution) Then
                '   'The clicked node has a solution.
                mnuPasteSolution.Enabled = RtnVal
                Dim blIsLoggedIn As Boolean = False

                ' Publish is always shown for solutions but enabled only while the login is
                ' authenticated.
                blIsLoggedIn = LoginUtil.Instance.Authenticated

                PublishToEALToolStripMenuItem.Enabled = blIsLoggedIn
                PublishToEALToolStripMenuItem.Visible = True

                mnuSolutions.Show(Me.tvProjects, point)
            ElseIf nodeType Is GetType(MyPortfolioHardware) Then
                mnuPasteHardware.Enabled = RtnVal
                mnuHardware.Show(Me.tvProjects, point)
            ElseIf nodeType Is GetType(MyPortfolioSoftware) Then
                mnuPasteSoftware.Enabled = RtnVal
                mnuSoftware.Show(Me.tvProjects, point)
            ElseIf nodeType Is GetType(MyPortfolioServices) Then
                mnuPasteServices.Enabled = RtnVal
                mnuServices.Show(Me.tvProjects, point)

            ElseIf nodeType Is GetType(MyPortfolioDataRootNode) Then
                'create the plugin context menu options.
                Dim root As MyPortfolioDataRootNode = CType(clickedNode.Tag, MyPortfolioDataRootNode)

                ' A new menu is built on every right-click, so the plugin list and the flag's
                ' current state are read fresh each time.
                Dim pluginManager As SynergyPluginManager = SynergyPluginManager.getInstance()
                Dim plugs() As SynergyPlugin = pluginManager.getPlugins()
                Dim somethingAdded As Boolean = False

                Dim one_time_menu As New ContextMenuStrip

                ' loop over the plugins and create individual menu items.
                For Each onePlug As SynergyPlugin In plugs
                    ' Only plugins that say they can handle this data root get an "Open with"
                    ' item.
                    If onePlug.canHandleMyPortfolioData(root) Then
                        Dim oneItem As String = String.Format("Open with {0}", onePlug.getPluginName)
                        Dim newTSI As ToolStripItem = one_time_menu.Items.Add(oneItem, onePlug.getMenuItemBitmap, AddressOf mnuOpenWithPlugin_Click)
                        ' The plugin is stored in the item's Tag so the shared click handler knows
                        ' which plugin was chosen.
                        newTSI.Tag = onePlug
                        somethingAdded = True
                    End If
                Next

                ' One item toggles the flag: Clear when it is set, Set when it is not.
                If root.Authoritative Then
                    'means checked
                    one_time_menu.Items.Add("Clear 'Authoritative' flag", My.Resources.IMG_CLEAR_CHECK, AddressOf mnuClearAuthoritative_Click)
                Else
                    one_time_menu.Items.Add("Set 'Authoritative' flag", My.Resources.IMG_CHECK, AddressOf mnuSetAuthoritative_Click)
                End If


                ' add the menu items to the real menu.
                MenuUtil.copyMenuItems(one_time_menu, mnuPluginRoot.Items)

                ' The one-time menu is shown, while its items are also copied into mnuPluginRoot.
                one_time_menu.Show(Me.tvProjects, point)

            Else

                ' This node has no contextmenu.
                mnuNothingTag.Text = "My Portfolio tree node '" & clickedNode.Text() & "' has no sub menu selections."
                ' Any type not listed above gets this informational menu that names the node.
                mnuNothing.Show(Me.tvProjects, point)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Clears the flag and rebuilds the tree node so its display matches the model.
    ''' </summary>
    Private Sub mnuClearAuthoritative_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' clear the flag on the selected data node.
        If TypeOf tvProjects.SelectedNode.Tag Is MyPortfolioDataRootNode Then
            Dim portfolioDataRootNode As MyPortfolioDataRootNode = CType(tvProjects.SelectedNode.Tag, MyPortfolioDataRootNode)
            portfolioDataRootNode.Authoritative = False
            recreateTreeNode(tvProjects.SelectedNode, portfolioDataRootNode)

        End If
    End Sub

    ''' <summary>
    ''' Sets the flag before conflict resolution so that the resolver sees this node as
    ''' authoritative.
    ''' </summary>
    Private Sub mnuSetAuthoritative_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' set the flag on the selected data node.
        If TypeOf tvProjects.SelectedNode.Tag Is MyPortfolioDataRootNode Then
            Dim portfolioDataRootNode As MyPortfolioDataRootNode = CType(tvProjects.SelectedNode.Tag, MyPortfolioDataRootNode)
            portfolioDataRootNode.Authoritative = True

            ' If resolution returns False, the flag goes back to False and the tree node is left
            ' unchanged.
            If Not resolveAuthoritativeDataConflicts(portfolioDataRootNode, portfolioDataRootNode) Then
                portfolioDataRootNode.Authoritative = False
                Return
            End If

            recreateTreeNode(tvProjects.SelectedNode, portfolioDataRootNode)

        End If
    End Sub

    ''' <summary>
    ''' Shared handler for every "Open with" item; the chosen plugin comes from the clicked item's
    ''' Tag.
    ''' </summary>
    Private Sub mnuOpenWithPlugin_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' clone the node, and send it to the plugin.
        If TypeOf (sender) Is ToolStripItem Then
            Dim toolStripItem As ToolStripItem = CType(sender, ToolStripItem)
            If TypeOf (toolStripItem.Tag) Is SynergyPlugin Then
                Dim plugin As SynergyPlugin
                plugin = CType(toolStripItem.Tag, SynergyPlugin)

                Dim srcRoot As MyPortfolioDataRootNode = CType(tvProjects.SelectedNode.Tag, MyPortfolioDataRootNode)
                ' The plugin receives a clone, not the model object held in the tree node's Tag.
                Dim myClone As MyPortfolioDataRootNode = CType(MyPortfolioNodeFactory.Instance.cloneNode(srcRoot), MyPortfolioDataRootNode)
                plugin.openMyPortfolioData(myClone)
            End If
        End If
    End Sub

    ''' <summary>
    ''' One handler serves both the projects and solutions menus; the new folder goes under the
    ''' selected node's model.
    ''' </summary>
    Private Sub handleContextMenuAddProjectFolder(ByVal sender As Object, ByVal e As EventArgs) Handles mnuProjectsAddProjectFolder.Click, mnuSolutionsAddProjectFolder.Click
        Dim sNode As MyPortfolioNode = CType(tvProjects.SelectedNode.Tag, MyPortfolioNode)

        ' AddFolder may return Nothing, in which case nothing is selected.
        Dim newFolder As MyPortfolioFolder = AddFolder(sNode, Me)

        If Not newFolder Is Nothing Then
            ' The new folder's tree node is searched for from the first root node and then
            ' selected and scrolled into view.
            Dim aNode As TreeNodeAdv = CType(findTreeNode(newFolder, tvProjects.Nodes(0)), TreeNodeAdv)
            If Not aNode Is Nothing Then
                tvProjects.SelectedNode = aNode
                tvProjects.SelectedNode.BringIntoView()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Same flow as adding a folder, for a new solution under the selected node.
    ''' </summary>
    Private Sub mnuAddSolution_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuProjectsAddSolution.Click
        Dim sNode As MyPortfolioNode = CType(tvProjects.SelectedNode.Tag, MyPortfolioNode)

        Dim newSolution As MyPortfolioSolution = AddSolution(sNode, Me)


        If Not (newSolution Is Nothing) Then

            Dim aNode As TreeNodeAdv = CType(findTreeNode(newSolution, tvProjects.Nodes(0)), TreeNodeAdv)
            If Not aNode Is Nothing Then
                tvProjects.SelectedNode = aNode
                tvProjects.SelectedNode.BringIntoView()
            End If
        End If

    End Sub

    ''' <summary>
    ''' A blank dialog is opened; a node is added only when the name differs from the dialog's
    ''' original-name box.
    ''' </summary>
    Private Sub mnuAddHardware_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAddHardware.Click
        Dim frmAddHardware2 As New frmAddHardware
        frmAddHardware2.ShowDialog(Me)
        If frmAddHardware2.tbHardwareName.Text <> frmAddHardware2.tbOriginalHardwareName.Text Then
            ' The name is the text box's Text with surrounding blanks trimmed.
            Dim node_name As String = Trim(frmAddHardware2.tbHardwareName.Text)
            ' The new hardware model is given the selected node's model object, and the factory is
            ' given the selected tree node, as its parent.
            Dim mp As New MyPortfolioHardware(CType(tvProjects.SelectedNode.Tag, MyPortfolioNode))
            mp.Label = node_name
            mp.TextData = node_name
            Dim tnNode As TreeNodeAdv = MyPortfolioNodeFactory.Instance.createTreeNodeAdv(mp, tvProjects.SelectedNode, bDisplayAllNodes, False)
            tnNode.BringIntoView()

            ' The details view is refreshed and Save enabled only when a node was added.
            updateDetails()
            btnSave.Enabled = True
        End If
        frmAddHardware2.Close()
        frmAddHardware2.Dispose()
    End Sub

    ''' <summary>
    ''' Same flow as adding hardware, using the software dialog and model type.
    ''' </summary>
    Private Sub mnuAddSoftware_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuAddSoftware.Click
        Dim frmAddSoftware2 As New frmAddSoftware
        frmAddSoftware2.ShowDialog(Me)
        If frmAddSoftware2.tbSoftwareName.Text <> frmAddSoftware2.tbOriginalSoftwareName.Text Then
            ' Same as for hardware, taking the trimmed Text.
            Dim node_name As String = Trim(frmAddSoftware2.tbSoftwareName.Text)
            Dim mp As New MyPortfolioSoftware(CType(tvProjects.SelectedNode.Tag, MyPortfolioNode))
            mp.Label = node_name
            mp.TextData = node_name
            Dim tnNode As TreeNodeAdv = MyPortfolioNodeFactory.Instance.createTreeNodeAdv(mp, tvProjects.SelectedNode, bDisplayAllNodes, False)
            tnNode.BringIntoView()
            updateDetails()
            btnSave.Enabled = True
        End If
        frmAddSoftware2.Close()
        frmAddSoftware2.Dispose()
    End Sub


#End Region



End Class
