Imports com.galdalor.pelnevan.synergy.pluginAPI
Imports com.galdalor.pelnevan.synergy.metrics
Imports com.galdalor.pelnevan.synergy.common
Imports Syncfusion
Imports Syncfusion.Windows
Imports Syncfusion.Windows.Forms
Imports System.Xml
Imports Syncfusion.Windows.Forms.Tools
Imports ICreate.Controls.Bars

Partial Public Class frmProjects
    Inherits com.galdalor.pelnevan.synergy.pluginAPI.SynergyForm


    ''' <summary>
    ''' Adds a services node under the selected node only when the dialog ends with a name different
    ''' from its original one; an unchanged name, as after closing without edits, adds nothing.
    ''' </summary>
    Private Sub mnuAddServices_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAddServices.Click

        Dim dlg As New frmAddServices
        Dim tnode As Syncfusion.Windows.Forms.Tools.TreeNodeAdv

        dlg.ShowDialog(Me)

        If Not dlg.tbServiceName.Text = dlg.tbOriginalServiceName.Text Then

            Dim mpService As MyPortfolioServices
            Dim sname As String
            ' The name is the text box's Text with surrounding blanks trimmed.
            sname = Trim(dlg.tbServiceName.Text)

            ' The new services object is given the selected node's model object as parent, and the
            ' factory builds its tree node under the selected tree node, so model and view gain
            ' the child together.
            mpService = New MyPortfolioServices(CType(Me.tvProjects.SelectedNode.Tag, MyPortfolioNode))
            mpService.Label = sname
            mpService.TextData = sname
            tnode = MyPortfolioNodeFactory.Instance.createTreeNodeAdv(mpService, Me.tvProjects.SelectedNode, bDisplayAllNodes, False)
            tnode.BringIntoView()

            updateDetails()
            Me.btnSave.Enabled = True

        End If

        dlg.Close()
        dlg.Dispose()

    End Sub

    ''' <summary>
    ''' Shared confirm-and-delete step for all node kinds. strNodeType names the kind in the prompt
    ''' and title, bAddLabel appends the node's quoted label, and bContainer adds a warning that
    ''' children go too. On Yes the model node is taken out of its parent's Children first, when it
    ''' has a parent, and then the tree node is removed along with its subtree.
    ''' </summary>
    Private Sub handle_Delete_Node(ByVal tnNode As Syncfusion.Windows.Forms.Tools.TreeNodeAdv, ByVal strNodeType As String, ByVal bAddLabel As Boolean, ByVal bContainer As Boolean)

        If Not tnNode Is Nothing And Not strNodeType Is Nothing Then

            Dim resMbx As MsgBoxResult
            Dim MPNode As com.galdalor.pelnevan.synergy.pluginAPI.MyPortfolioNode = CType(tnNode.Tag, com.galdalor.pelnevan.synergy.pluginAPI.MyPortfolioNode)

            Dim strLabel As String = IIf(bAddLabel, " '" + MPNode.Label + "'", "")
            Dim msg As String = String.Format("Are you sure you wish to delete the {0}{1}{2}?", strNodeType, strLabel, IIf(bContainer, ControlChars.NewLine & "and all of its child folders and objects?", ""))

            Dim strTitle As String = String.Format("Delete {0}?", strNodeType)

            ' DefaultButton2 makes No the default answer, so pressing Enter keeps the node.
            resMbx = MsgBox(msg, MsgBoxStyle.Critical Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, strTitle)
            If resMbx = vbYes Then
                If Not MPNode.Parent Is Nothing AndAlso Not MPNode.Parent.Children Is Nothing Then
                    MPNode.Parent.Children.Remove(MPNode)
                End If
                tnNode.Remove()
                Me.btnSave.Enabled = True
            End If

        End If

    End Sub

    ''' <summary>
    ''' Same model-then-tree removal as handle_Delete_Node, but with a generic prompt whose default
    ''' answer is No.
    ''' </summary>
    Private Sub mnuPluginRootDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPluginRootDelete.Click
        Dim resMbx As MsgBoxResult = MsgBox("Are you sure you wish to delete the selected item?", MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.YesNo, "Confirm Delete")
        Dim MPNode As com.galdalor.pelnevan.synergy.pluginAPI.MyPortfolioNode = CType(Me.tvProjects.SelectedNode.Tag, com.galdalor.pelnevan.synergy.pluginAPI.MyPortfolioNode)
        If resMbx = vbYes Then
            MPNode.Parent.Children.Remove(MPNode)
            Me.tvProjects.SelectedNode.Remove()
            Me.btnSave.Enabled = True
        End If
    End Sub


    ''' <summary>
    ''' System folders are protected: when the selected node's Tag is exactly a MyPortfolioFolder
    ''' with SystemFolder set, the handler returns without prompting. The test matches the exact
    ''' type, not subclasses.
    ''' </summary>
    Private Sub mnuDeleteProject_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuProjectsDelete.Click

        Dim deleteAllowed As Boolean = True

        If tvProjects.SelectedNode.Tag.GetType() Is GetType(com.galdalor.pelnevan.synergy.pluginAPI.MyPortfolioFolder) Then
            Dim mpFolder As com.galdalor.pelnevan.synergy.pluginAPI.MyPortfolioFolder = CType(tvProjects.SelectedNode.Tag, com.galdalor.pelnevan.synergy.pluginAPI.MyPortfolioFolder)
            deleteAllowed = Not mpFolder.SystemFolder
        End If

        If deleteAllowed Then handle_Delete_Node(tvProjects.SelectedNode, "Project Folder", True, True)

    End Sub

    ''' <summary>
    ''' Solutions and project folders are deleted as containers, so their prompt warns about
    ''' children; hardware, software and services are deleted as leaves.
    ''' </summary>
    Private Sub mnuDeleteSolution_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDeleteSolution.Click
        handle_Delete_Node(tvProjects.SelectedNode, "Solution", True, True)
    End Sub

    Private Sub mnuDeleteHardware_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDeleteHardware.Click
        handle_Delete_Node(tvProjects.SelectedNode, "Hardware", True, False)
    End Sub

    Private Sub mnuDeleteSoftware_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDeleteSoftware.Click
        handle_Delete_Node(tvProjects.SelectedNode, "Software", True, False)
    End Sub

    Private Sub mnuDeleteServices_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDeleteServices.Click
        handle_Delete_Node(tvProjects.SelectedNode, "Services", True, False)
    End Sub

    '/ Generate new ids
    Private Sub generateNewNodeIds(ByVal mpNode As com.galdalor.pelnevan.synergy.pluginAPI.MyPortfolioNode, ByVal bLogToMetrics As Boolean, ByVal bStoreOldSolutionIds As Boolean, ByVal bClearPublishData As Boolean)

        ' Gives a node and its whole subtree new identities so a clone does not collide with its
        ' source: data root nodes get a new DataID and solutions a new SolutionID, at any depth.
        If TypeOf (mpNode) Is MyPortfolioDataRootNode Then

            Dim mpData As MyPortfolioDataRootNode

            mpData = CType(mpNode, MyPortfolioDataRootNode)
            mpData.Specifications.updateDataID()

        ElseIf TypeOf (mpNode) Is MyPortfolioSolution Then

            Dim mpSol As MyPortfolioSolution

            mpSol = CType(mpNode, MyPortfolioSolution)

            ' The old id must be copied before updateSolutionID runs; afterwards SolutionID
            ' already holds the new value and the link to the source solution would be lost.
            If bStoreOldSolutionIds = True Then
                mpSol.CopiedFromSolutionID = mpSol.SolutionID
            End If

            mpSol.updateSolutionID()

            If bClearPublishData Then
                mpSol.clearPublishValues()
            End If

            If bLogToMetrics = True Then
                ' Logs event 201 with the new SolutionID, once for each solution in the subtree.
                SynergyMetricsLog.logData("com.galdalor.pelnevan.synergy.SynergyApp", 201, 0, mpSol.SolutionID)
            End If

        End If

        'run recursively
        If mpNode.HasChildren Then
            ' Recursion is depth-first over Children; nodes of other types are left unchanged but
            ' their children are still visited.
            For Each mpCurrentNode As com.galdalor.pelnevan.synergy.pluginAPI.MyPortfolioNode In mpNode.Children
                generateNewNodeIds(mpCurrentNode, bLogToMetrics, bStoreOldSolutionIds, bClearPublishData)
            Next
        End If

    End Sub

#Region "Context Menu actions"

    '/ Remove node from old location
    Private Sub handleContextMenuCutNode(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCutServices.Click, mnuCutSoftware.Click, mnuCutHardware.Click, mnuCutSolution.Click, mnuProjectsCut.Click, mnuPluginRootCut.Click, mnuNotesCutNote.Click, mnuAppointmentsCutAppointment.Click

        ' Cut detaches at once: the model node leaves its parent's Children and the tree node
        ' leaves the tree, while m_OldSelectNode keeps the tree node so paste can re-attach it.
        ' Until a paste, the node is in neither the tree nor the saved XML.
        Me.ClearBackColor(Nothing)
        Me.m_OldSelectNode = Me.tvProjects.SelectedNode
        Dim MPNode As com.galdalor.pelnevan.synergy.pluginAPI.MyPortfolioNode = CType(tvProjects.SelectedNode.Tag, com.galdalor.pelnevan.synergy.pluginAPI.MyPortfolioNode)
        MPNode.Parent.Children.Remove(MPNode)
        Me.tvProjects.SelectedNode.Remove()
        Me.m_CutCopyNode = 1
        Me.btnSave.Enabled = True

    End Sub

    '/ Paste node into a new location
    Private Sub handleContextMenuPasteNode(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPasteServices.Click, _
                                                                               mnuPasteSoftware.Click, _
                                                                               mnuPasteHardware.Click, _
                                                                               mnuPasteSolution.Click, _
                                                                               mnuProjectsPaste.Click

        ' Nothing is pasted until a cut or copy has stored a node.
        If Not Me.m_OldSelectNode Is Nothing Then
            Dim mpOldNode As com.galdalor.pelnevan.synergy.pluginAPI.MyPortfolioNode
            Dim mpNewParent As com.galdalor.pelnevan.synergy.pluginAPI.MyPortfolioNode
            Dim tnOldNode As Syncfusion.Windows.Forms.Tools.TreeNodeAdv
            Dim tnNewSelNode As Syncfusion.Windows.Forms.Tools.TreeNodeAdv
            Dim bAddNewNode As Boolean
            Dim mpsol As com.galdalor.pelnevan.synergy.pluginAPI.MyPortfolioSolution

            tnOldNode = Me.m_OldSelectNode
            mpOldNode = CType(tnOldNode.Tag, com.galdalor.pelnevan.synergy.pluginAPI.MyPortfolioNode)

            ' The node selected at paste time becomes the new parent.
            mpNewParent = CType(Me.tvProjects.SelectedNode.Tag, com.galdalor.pelnevan.synergy.pluginAPI.MyPortfolioNode)
            bAddNewNode = False

            ' For a copy the source stays where it is; instead a clone is pasted, with new data
            ' and solution ids, old solution ids kept as CopiedFromSolutionID and publish values
            ' cleared, and a new tree node is built for it.
            If Me.m_CutCopyNode = 2 Then
                mpOldNode = CType(MyPortfolioNodeFactory.Instance.cloneNode(mpOldNode), com.galdalor.pelnevan.synergy.pluginAPI.MyPortfolioNode)
                generateNewNodeIds(mpOldNode, True, True, True)
                bAddNewNode = True
            End If

            ' The paste goes ahead only when resolveAuthoritativeDataConflicts returns True;
            ' otherwise nothing is attached, and a cut node stays detached.
            If CType(Me.resolveAuthoritativeDataConflicts(mpNewParent, mpOldNode), Boolean) = True Then

                tnNewSelNode = Me.tvProjects.SelectedNode
                ' BeginUpdate holds repainting until EndUpdate below, so the moves are not redrawn
                ' step by step.
                Me.tvProjects.BeginUpdate()

                ClearBackColor(Nothing)

                ' adjustSolutionState may return a solution; once the pasted node is attached,
                ' that solution's tree node is rebuilt with recreateTreeNode and revealed.
                mpsol = Me.adjustSolutionState(mpNewParent)

                If bAddNewNode Then
                    tnOldNode = MyPortfolioNodeFactory.Instance.createTreeNodeAdv(mpOldNode, Nothing, Me.bDisplayAllNodes, False)
                End If

                ' For a cut this re-adds the very tree node object that was removed, together with
                ' its child nodes.
                tnNewSelNode.Nodes.Add(tnOldNode)
                mpOldNode.Parent = mpNewParent

                If Not mpsol Is Nothing Then
                    Dim tArchive As Syncfusion.Windows.Forms.Tools.TreeNodeAdv = CType(Me.findTreeNode(mpsol, Me.tvProjects.Nodes(0)), Syncfusion.Windows.Forms.Tools.TreeNodeAdv)
                    recreateTreeNode(tArchive, mpsol)
                    tArchive.Expand()
                    tArchive.BringIntoView()
                    tArchive.Checked = True
                End If

                tnNewSelNode.Expand()
                tnNewSelNode.BringIntoView()
                tnNewSelNode.Checked = True

                tnOldNode.Checked = True
                tnOldNode.BringIntoView()
                Me.tvProjects.Focus()
                Me.tvProjects.EndUpdate()

                Me.btnSave.Enabled = True

                If Me.m_CutCopyNode = 1 Then
                    Me.m_OldSelectNode = Nothing
                End If
            End If

        End If

    End Sub

    '/ Indicate node should be copied
    Private Sub handleContextMenuCopyNode(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCopyServices.Click, _
                                                                               mnuCopySoftware.Click, _
                                                                               mnuCopyHardware.Click, _
                                                                               mnuCopySolution.Click, _
                                                                               mnuProjectsCopy.Click, _
                                                                               mnuPluginRootCopy.Click, _
                                                                               mnuNotesCopyNote.Click, _
                                                                               mnuAppointmentsCopyAppointment.Click

        Me.m_OldSelectNode = Me.tvProjects.SelectedNode
        Me.m_CutCopyNode = 2

    End Sub

    ''' <summary>
    ''' Adds a note when nodeNote is Nothing and edits it otherwise. Returns the new or edited note,
    ''' or Nothing when an add is closed with the text unchanged.
    ''' </summary>
    Private Function doEditNote(ByVal nodeNote As MyPortfolioNote) As MyPortfolioNote

        Dim dlg As frmAddNote
        Dim strNote As String = String.Empty
        Dim bAddNewNote As Boolean

        bAddNewNote = (nodeNote Is Nothing)
        dlg = New frmAddNote

        If Not bAddNewNote Then
            ' The dialog starts with TextData, falling back to the label for a note whose TextData
            ' is empty.
            strNote = nodeNote.TextData
            If strNote.Length <= 0 Then
                strNote = nodeNote.Label
            End If
        End If

        dlg.Text = IIf(nodeNote Is Nothing, "Add Note", "Edit Note")
        dlg.rtbNote.Text = strNote
        dlg.ShowDialog(Me)


        ' Only a changed text is applied, so closing without edits leaves both the node and the
        ' save state untouched.
        If Not dlg.rtbNote.Text = strNote Then

            If bAddNewNote Then
                ' The new note's parent is the selected node's model object, and its tree node is
                ' created under the selected tree node.
                nodeNote = New MyPortfolioNote(CType(Me.tvProjects.SelectedNode.Tag, MyPortfolioNode))
            End If

            nodeNote.TextData = dlg.rtbNote.Text
            nodeNote.Label = dlg.rtbNote.Text
            ' Labels are capped at 50 characters plus "...": a 120-character note gets a
            ' 53-character label, while TextData keeps the full text.
            If nodeNote.Label.Length > 50 Then
                nodeNote.Label = nodeNote.Label.Substring(0, 50) + "..."
            End If

            If bAddNewNote Then
                Dim tnode As Syncfusion.Windows.Forms.Tools.TreeNodeAdv

                tnode = MyPortfolioNodeFactory.Instance.createTreeNodeAdv(nodeNote, Me.tvProjects.SelectedNode, Me.bDisplayAllNodes, False)
                tnode.BringIntoView()

                tvProjects.SelectedNode = tnode
            Else
                tvProjects.SelectedNode.Text = nodeNote.Label
            End If

            Me.btnSave.Enabled = True
            updateDetails()

        End If

        dlg.Close()
        dlg.Dispose()

        Return nodeNote

    End Function

    Private Sub handleContextMenuAddNote(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuProjectsAddNote.Click, _
                                                                               mnuAddSolutionNote.Click

        doEditNote(Nothing)

    End Sub

#End Region


    '/ Expand treeview
    Private Sub bbExpandAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExpand.Click
        tvProjects.ExpandAll()
    End Sub

    '/ Collapse treeview
    Private Sub bbCollapseTree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCollapse.Click
        tvProjects.CollapseAll()
    End Sub


    ''' <summary>
    ''' Depth-first search from tnSearch for the first node whose Tag is exactly a
    ''' MyPortfolioDataRootNode with the same DataID as mpData; returns Nothing when either argument
    ''' is Nothing or nothing matches.
    ''' </summary>
    Friend Function findPluginData(ByVal tnSearch As Syncfusion.Windows.Forms.Tools.TreeNodeAdv, ByVal mpData As MyPortfolioDataRootNode) As Syncfusion.Windows.Forms.Tools.TreeNodeAdv

        Dim tnFound As Syncfusion.Windows.Forms.Tools.TreeNodeAdv = Nothing

        If Not tnSearch Is Nothing And Not mpData Is Nothing Then

            Dim tn As Syncfusion.Windows.Forms.Tools.TreeNodeAdv

            If tnSearch.Tag.GetType() Is GetType(MyPortfolioDataRootNode) Then
                Dim mpDataFound As MyPortfolioDataRootNode = CType(tnSearch.Tag, MyPortfolioDataRootNode)
                If mpDataFound.Specifications.DataID = mpData.Specifications.DataID Then
                    tnFound = tnSearch
                End If
            End If

            If tnFound Is Nothing Then
                ' Children are searched only when tnSearch itself does not match, and the loop
                ' stops at the first hit, so the topmost, earliest match wins.
                For Each tn In tnSearch.Nodes
                    tnFound = findPluginData(tn, mpData)
                    If Not tnFound Is Nothing Then Exit For
                Next
            End If
        End If

        Return tnFound

    End Function

    ''' <summary>
    ''' Both short overloads pass CopyBehavior.NONE, which makes the full overload ask the user when
    ''' the result already exists.
    ''' </summary>
    Friend Function receivePluginData(ByVal mpSource As MyPortfolioDataRootNode) As Boolean
        Dim res As Boolean = False
        res = receivePluginData(mpSource, Nothing, com.galdalor.pelnevan.synergy.pluginAPI.ISynergyPluginOwner.CopyBehavior.NONE)
        Return res
    End Function

    Friend Function receivePluginData(ByVal mpSource As MyPortfolioDataRootNode, ByVal mplParent As MyPortfolioLocation) As Boolean
        Dim res As Boolean = False
        res = receivePluginData(mpSource, mplParent, com.galdalor.pelnevan.synergy.pluginAPI.ISynergyPluginOwner.CopyBehavior.NONE)
        Return res
    End Function

    ''' <summary>
    ''' Files a plug-in result into the tree: it picks a parent, looks for an existing result with
    ''' the same DataID, applies the copy behaviour, then inserts a clone of mpSource and selects
    ''' it. Returns False when the tree has no nodes or the user cancels, and True otherwise.
    ''' </summary>
    Friend Function receivePluginData(ByVal mpSource As MyPortfolioDataRootNode, ByVal mplParent As MyPortfolioLocation, ByVal behavior As com.galdalor.pelnevan.synergy.pluginAPI.ISynergyPluginOwner.CopyBehavior) As Boolean

        Dim bRet As Boolean = False

        If Me.tvProjects.Nodes.Count > 0 Then

            Me.Activate()

            Dim bCreateNewTopNode As Boolean
            Dim tnNewParent As Syncfusion.Windows.Forms.Tools.TreeNodeAdv = Nothing
            Dim mpParent As MyPortfolioNode
            Dim mpNewData As MyPortfolioNode

            Dim tnOld As Syncfusion.Windows.Forms.Tools.TreeNodeAdv
            Dim tnNew As Syncfusion.Windows.Forms.Tools.TreeNodeAdv

            Dim insertIndex As Integer
            Dim mpOldParent As MyPortfolioNode
            Dim iOldIndex As Integer
            Dim bOverwriteData As Boolean

            bCreateNewTopNode = False
            If Not mplParent Is Nothing Then
                ' A requested parent is used only if its node holds a MyPortfolioDataContainer and
                ' lies under the first root node; otherwise the result is placed as if no parent
                ' had been given.
                tnNewParent = CType(findTreeNode(mplParent.PorfolioNode, Me.tvProjects.Nodes(0)), TreeNodeAdv)
                If tnNewParent Is Nothing OrElse Not TypeOf (tnNewParent.Tag) Is MyPortfolioDataContainer Then
                    tnNewParent = Nothing
                End If

                If Not tnNewParent Is Nothing Then
                    Dim t As Syncfusion.Windows.Forms.Tools.TreeNodeAdv = tnNewParent
                    Dim bIsAncestor As Boolean = False

                    ' Walks up the Parent chain from the requested node; reaching Nodes(0) shows
                    ' that it belongs to the portfolio tree.
                    While Not t Is Nothing
                        If t Is Me.tvProjects.Nodes(0) Then
                            bIsAncestor = True
                            Exit While
                        End If
                        t = t.Parent
                    End While

                    If Not bIsAncestor Then tnNewParent = Nothing

                End If

            End If

            tnOld = findPluginData(Me.tvProjects.Nodes(0), mpSource)
            bOverwriteData = False

            If Not tnOld Is Nothing Then

                If behavior = com.galdalor.pelnevan.synergy.pluginAPI.ISynergyPluginOwner.CopyBehavior.NONE Then
                    Dim rslt As System.Windows.Forms.DialogResult
                    Dim sMessage As String = Nothing
                    Dim sTitle As String = Nothing
                    If tnNewParent Is Nothing Then
                        sMessage = "The results you are saving already exist in My Portfolio." & vbNewLine & vbNewLine & _
                        "Click 'Yes' to create a new result, or 'No' to overwrite the existing result."
                        sTitle = "Create new result?"
                    Else
                        sMessage = "The results you are saving already exist in My Portfolio." & vbNewLine & vbNewLine & _
                        "Click 'Yes' to keep the old data, or 'No' to remove the old data."
                        sTitle = "Keep old data?"
                    End If

                    ' Button1 makes Yes the default answer, and Yes always maps to CREATE_NEW.
                    rslt = MessageBox.Show(Me, sMessage, sTitle, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                    Select Case rslt
                        Case DialogResult.Yes
                            behavior = com.galdalor.pelnevan.synergy.pluginAPI.ISynergyPluginOwner.CopyBehavior.CREATE_NEW
                        Case DialogResult.No
                            behavior = com.galdalor.pelnevan.synergy.pluginAPI.ISynergyPluginOwner.CopyBehavior.OVERWRITE
                        Case DialogResult.Cancel
                            'user cancels out
                            behavior = com.galdalor.pelnevan.synergy.pluginAPI.ISynergyPluginOwner.CopyBehavior.CANCEL
                    End Select
                End If

                Select Case behavior
                    Case com.galdalor.pelnevan.synergy.pluginAPI.ISynergyPluginOwner.CopyBehavior.CREATE_NEW
                        ' A new DataID is put on the source before it is cloned, so the clone no
                        ' longer matches the existing result and both are kept.
                        mpSource.Specifications.updateDataID()
                    Case com.galdalor.pelnevan.synergy.pluginAPI.ISynergyPluginOwner.CopyBehavior.OVERWRITE
                        bOverwriteData = True
                    Case com.galdalor.pelnevan.synergy.pluginAPI.ISynergyPluginOwner.CopyBehavior.CANCEL
                        ' Exit Function here returns False before BeginUpdate is called, so the
                        ' tree is not left in update mode.
                        Exit Function
                End Select

                ' Without a requested parent, the new result goes next to the one it duplicates.
                If tnNewParent Is Nothing Then
                    tnNewParent = tnOld.Parent
                End If
            End If


            ' With no parent at all, the result goes into a new dated folder under the modelling
            ' results node, or under the root when getModelingResultsTreeNode returns Nothing.
            If tnNewParent Is Nothing Then
                tnNewParent = Me.getModelingResultsTreeNode()
                If tnNewParent Is Nothing Then
                    tnNewParent = Me.tvProjects.Nodes(0)
                End If
                bCreateNewTopNode = True
            End If

            mpParent = CType(tnNewParent.Tag, MyPortfolioNode)

            Me.tvProjects.BeginUpdate()

            ' The tree receives a clone made by the factory rather than the mpSource object
            ' itself.
            mpNewData = MyPortfolioNodeFactory.Instance.cloneNode(mpSource)
            mpOldParent = mpParent
            iOldIndex = -1
            insertIndex = -1

            If bOverwriteData Then

                Dim mpDataSource As MyPortfolioDataRootNode
                Dim mpData As MyPortfolioDataRootNode

                mpDataSource = CType(mpNewData, MyPortfolioDataRootNode)

                mpOldParent = CType(tnOld.Parent.Tag, MyPortfolioNode)
                ' Scans the old parent's children from the end so that RemoveAt does not shift
                ' indexes not yet visited. Any data root node whose DataID matches the source or
                ' the clone is removed, and iOldIndex ends at the lowest removed index: matches at
                ' 4 and 2 leave 2.
                For i As Integer = mpOldParent.Children.Count - 1 To 0 Step -1

                    If mpOldParent.Children.Item(i).GetType() Is GetType(MyPortfolioDataRootNode) Then

                        mpData = CType(mpOldParent.Children.Item(i), MyPortfolioDataRootNode)
                        If mpData.Specifications.DataID = mpSource.Specifications.DataID Or mpData.Specifications.DataID = mpDataSource.Specifications.DataID Then
                            mpOldParent.Children.RemoveAt(i)
                            iOldIndex = i
                        End If

                    End If

                Next

                ' The tree node's position is read before it is removed, so a replacement under
                ' the same parent appears in the same place.
                If tnOld.Parent Is tnNewParent Then
                    insertIndex = tnOld.Index
                End If
                tnOld.Remove()

            End If

            If bCreateNewTopNode Then
                Dim mpNewTopNode As New MyPortfolioFolder(mpParent, False)
                ' The folder label is "New Result: " plus the current short date and time in the
                ' user's culture format.
                mpNewTopNode.Label = "New Result: " + Now.ToShortDateString() + " " + Now.ToShortTimeString()
                mpParent = mpNewTopNode
                tnNewParent = MyPortfolioNodeFactory.Instance.createTreeNodeAdv(mpParent, tnNewParent, Me.bDisplayAllNodes, False)
            End If

            mpNewData.Parent = mpParent

            ' When replacing within the same parent, the clone is removed from Children and
            ' re-inserted at iOldIndex so the model order matches the tree order.
            If mpOldParent Is mpParent And iOldIndex >= 0 Then
                mpParent.Children.Remove(mpNewData)
                mpParent.Children.Insert(iOldIndex, mpNewData)
            End If

            tnNew = MyPortfolioNodeFactory.Instance.createTreeNodeAdv(mpNewData, Nothing, Me.bDisplayAllNodes, False)

            If insertIndex >= 0 Then
                tnNewParent.Nodes.Insert(insertIndex, tnNew)
            Else
                tnNewParent.Nodes.Add(tnNew)
            End If

            If TypeOf (mpSource) Is MyPortfolioDataRootNode Then
                Dim mpNew As MyPortfolioDataRootNode = CType(mpNewData, MyPortfolioDataRootNode)
                Dim mpSrc As MyPortfolioDataRootNode = mpSource
                ' The caller's source object is given the Location of its copy in the portfolio.
                mpSrc.Location = mpNew.Location
            End If

            Me.tvProjects.SelectedNode = tnNew
            tnNewParent.Checked = True
            If Not tnNewParent.Parent Is Nothing And bCreateNewTopNode Then
                tnNewParent.Parent.Checked = True
                tnNewParent.Parent.BringIntoView()
            End If

            tnNewParent.BringIntoView()
            tnNewParent.Expand()
            tnNew.Expand()

            ' Expands the new result's children, except its specifications node.
            For Each tn As Syncfusion.Windows.Forms.Tools.TreeNodeAdv In tnNew.Nodes
                If tn.Tag.GetType() IsNot GetType(MyPortfolioDataSpecifications) Then
                    tn.Expand()
                End If
            Next

            ' Scrolls to the root first and then to the new node, so the view ends on the new
            ' result.
            Me.tvProjects.Nodes(0).BringIntoView()
            tnNew.BringIntoView()
            Me.tvProjects.Focus()

            Me.tvProjects.EndUpdate()

            Me.btnSave.Enabled = True

            bRet = True

        End If

        Return bRet

    End Function


    '/ Menu click event handlers
    Private Sub bbSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' The form's Tag holds the portfolio file path; it is trimmed before use.
        saveMyPortfolio(Me.tvProjects, Trim(Me.Tag))
    End Sub

    Private Sub handleExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSolutionExportSolution.Click, bbExportToXML.Click

        ' Exports only when the selected node's model object is a solution; any other selection
        ' does nothing.
        If Not Me.tvProjects.SelectedNode Is Nothing Then
            If TypeOf (Me.tvProjects.SelectedNode.Tag) Is MyPortfolioSolution Then
                Dim mpSol As MyPortfolioSolution

                mpSol = CType(Me.tvProjects.SelectedNode.Tag, MyPortfolioSolution)

                Dim dlg As New SaveFileDialog
                dlg.Title = "Export Solution"
                dlg.Filter = "EL Data Files (*.eldata)|*.eldata"
                dlg.AddExtension = True
                dlg.OverwritePrompt = True
                dlg.FileName = ""

                If dlg.ShowDialog() = DialogResult.OK Then
                    If Not dlg.FileName = "" Then

                        ' FileMode.Create replaces an existing file; the dialog's OverwritePrompt
                        ' has already asked the user about that.
                        Dim fs As New System.IO.FileStream(dlg.FileName, IO.FileMode.Create, IO.FileAccess.Write, IO.FileShare.None)
                        Dim XMLstr As String
                        Dim sWriter As New System.IO.StreamWriter(fs)

                        XMLstr = mpSol.toXML("")

                        ' The declaration line is written before the solution's XML so the file is
                        ' a complete XML document; closing the writer also closes the FileStream.
                        sWriter.Write("<?xml version=""1.0"" encoding=""utf-8""?>" + vbNewLine)
                        sWriter.WriteLine(XMLstr)

                        sWriter.Close()

                        ' Logs event 205 with the solution id and the file path joined by a comma.
                        SynergyMetricsLog.logData("com.galdalor.pelnevan.synergy.SynergyApp", 205, 0, mpSol.SolutionID + "," + dlg.FileName)

                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Interface entry point that saves the current tree to the path held in the form's Tag.
    ''' </summary>
    Public Sub saveMyPortfolio() Implements pluginAPI.IMyPortfolioProvider.saveMyPortfolio
        saveMyPortfolio(Me.tvProjects, Me.Tag)
    End Sub

    ''' <summary>
    ''' Serialises the whole portfolio by calling toXML on the first root node's model object, puts
    ''' the XML declaration in front and writes the result zipped to filename. btnSave is disabled
    ''' only when the write succeeds; on failure it stays enabled and the user sees the path and the
    ''' exception message.
    ''' </summary>
    Public Sub saveMyPortfolio(ByVal tv As Syncfusion.Windows.Forms.Tools.TreeViewAdv, ByVal filename As String) Implements pluginAPI.IMyPortfolioProvider.saveMyPortfolio

        If Not tv Is Nothing And Not filename Is Nothing Then
            Dim mpn As MyPortfolioNode = CType(tv.Nodes(0).Tag, MyPortfolioNode)
            Dim sXml As String

            sXml = "<?xml version=""1.0"" encoding=""utf-8""?>" + vbNewLine + mpn.toXML("")

            Try
                common.modXmlUtil.Save_Zipped_XML(filename, sXml)
                Me.btnSave.Enabled = False
            Catch excep As Exception
                Dim msg As String
                ' {0} is a line break, {1} the file path and {2} the exception message.
                msg = String.Format("Unable to save My Portfolio to the file:" + "{0}{1}{0}{0}" + _
                        "This could happen if you do not have write access to the folder containing My Portfolio.  Please check the security settings on the folder and try again.{0}{0}Exception:{0}{0}{2}", vbNewLine, filename, excep.Message)
                MessageBox.Show(msg, "Unable to save My Portfolio", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    Private Sub mnuNotesEditNote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNotesEditNote.Click
        ' The selected node's Tag must be a MyPortfolioNote; the returned note is not needed
        ' because doEditNote updates the tree itself.
        Dim nodeNote As MyPortfolioNote = CType(Me.tvProjects.SelectedNode.Tag, MyPortfolioNote)
        doEditNote(nodeNote)
    End Sub


    Private Sub mnuNotesDeleteNote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNotesDeleteNote.Click
        ' Notes are deleted as leaves and without their label in the prompt, so no warning about
        ' children is shown.
        Me.handle_Delete_Node(Me.tvProjects.SelectedNode, "Note", False, False)
    End Sub

End Class
