Imports System.Collections.Generic
Imports System.Web
Imports Syncfusion.Windows.Forms.Tools
Imports com.galdalor.pelnevan.synergy.common
Imports com.galdalor.pelnevan.synergy.commonForms
Imports com.galdalor.pelnevan.synergy.metrics
Imports com.galdalor.pelnevan.synergy.portability
Imports com.galdalor.pelnevan.synergy.dataServices
Imports com.galdalor.pelnevan.synergy.pluginAPI

Partial Public Class frmProjects
    Inherits SynergyForm
    Implements IMyPortfolioProvider

#Region " Windows Form Designer generated code "

#End Region

#Region "Form Fields"
#End Region

#Region "Methods"

    Partial Private Class PublishData
        ''' <summary>
        ''' Field bag with no behavior of its own. All members are public and start at their default
        ''' values.
        ''' </summary>
        Public strOldPublishedBy As String
        Public strOldPublishedByFullName As String
        Public strOldPublisherEmail As String
        Public dateOldPublished As Date
        Public frmProgress As frmStatus
        Public mpSolution As MyPortfolioSolution
        Public svcResponse As SynergyWebReference.ServiceResponse
        Public pubResponse As EnvLibUtil.PublishResponse
    End Class

    ''' <summary>
    ''' Publishes the selected solution only after several checks pass, in order: the node is a
    ''' solution, it is not already published, the plugin results are unambiguous, the user
    ''' confirms, and the portfolio is saved.
    ''' </summary>
    Private Sub handle_PublishSolution(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPublish.Click, PublishToEALToolStripMenuItem.Click

        Dim tnSelectedNode As TreeNodeAdv = tvProjects.SelectedNode
        ' Folder, root and data nodes are ignored silently; only a node tagged with a
        ' MyPortfolioSolution can be published.
        If tnSelectedNode Is Nothing OrElse Not TypeOf tnSelectedNode.Tag Is MyPortfolioSolution Then Exit Sub

        Dim mpSolution As MyPortfolioSolution = CType(tnSelectedNode.Tag, MyPortfolioSolution)
        If mpSolution.Published Then
            Dim strMessage As String = My.Resources.MSG_CANT_PUBLISH_AGAIN
            Dim strTitle As String = My.Resources.TITLE_CANT_PUBLISH_AGAIN
            MessageBox.Show(strMessage, strTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Collects every data root node in the solution and builds one record per plugin ID. Each
        ' record holds {number of data roots, whether any of them is authoritative}.
        Dim solutionData As New ArrayList
        MyPortfolioUtil.findDataRootNodes(mpSolution, solutionData, False)
        If solutionData.Count > 0 Then
            Dim htSolutionData As New Hashtable
            Dim mpData As MyPortfolioDataRootNode
            For Each mpData In solutionData
                Dim strPluginID As String = mpData.Specifications.PluginID
                Dim bAuthoritativeResult As Boolean = mpData.Specifications.AuthoritativeResult
                Dim oValue() As Object = CType(htSolutionData(strPluginID), Object())
                If oValue Is Nothing Then
                    Dim NewValue() As Object = {1, CBool(bAuthoritativeResult)}
                    htSolutionData.Add(strPluginID, NewValue)
                Else
                    ' Late-bound Object arithmetic. The count and flag are updated in place
                    ' because the array in the Hashtable is the same instance.
                    oValue(0) += 1
                    ' The flag only ever moves from False to True. A single authoritative root
                    ' marks the whole plugin as resolved.
                    If bAuthoritativeResult And Not oValue(1) Then
                        oValue(1) = bAuthoritativeResult
                    End If
                End If
            Next

            Dim strKey As String
            Dim oRecord() As Object
            For Each strKey In htSolutionData.Keys
                oRecord = CType(htSolutionData(strKey), Object())
                ' Blocks publishing when one plugin produced several results and none is
                ' authoritative. Example: two roots for plugin P, both non-authoritative, give
                ' record {2, False}, so the message shows. Record {2, True} or {1, False} passes.
                If oRecord(0) > 1 And Not oRecord(1) Then
                    ' The message names the plugin as reported by SynergyPluginManager. Only the
                    ' first offending plugin is reported before the method exits.
                    Dim plugin As SynergyPlugin = SynergyPluginManager.findPlugin(strKey)
                    Dim strPluginName As String = plugin.getPluginName
                    Dim strMessage As String = String.Format(My.Resources.MSG_MULTIPLE_PLUGIN_RESULTS, strPluginName, vbNewLine)
                    Dim strTitle As String = My.Resources.TITLE_MULTIPLE_PLUGIN_RESULTS
                    MessageBox.Show(strMessage, strTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            Next

        End If

        Dim strMsg As String = String.Format(My.Resources.MSG_CONFIRM_PUBLISH, vbNewLine)
        Dim dlgConfirm As DialogResult = MessageBox.Show(strMsg, _
            My.Resources.TITLE_CONFIRM_PUBLISH, MessageBoxButtons.YesNo, _
            MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)

        If dlgConfirm <> DialogResult.Yes Then Exit Sub

        ' Unsaved changes must be written first. If the user cancels the save prompt, the button
        ' stays enabled and the check below skips publishing.
        If btnSave.Enabled Then
            strMsg = String.Format(My.Resources.MSG_PUBLISH_SAVE_PORTFOLIO, vbNewLine)
            dlgConfirm = MessageBox.Show(strMsg, _
                My.Resources.TITLE_PUBLISH_SAVE_PORTFOLIO, MessageBoxButtons.OKCancel, _
                MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            If dlgConfirm = System.Windows.Forms.DialogResult.OK Then
                saveMyPortfolio(tvProjects, Trim(CType(Me.Tag, String)))
            End If
        End If

        ' Re-tests the button rather than the dialog result. Publishing happens only if no unsaved
        ' changes remain after the save attempt.
        If Not btnSave.Enabled Then
            publishSolutionToGaldaLor(mpSolution)
        End If

    End Sub

    ''' <summary>
    ''' Finds authoritative data roots for the same plugin in both the containing solution of
    ''' mpCurrentData and in mpNewData, and lets the user pick between each pair. Returns a Boolean,
    ''' boxed as Object: False only when a choice dialog is cancelled.
    ''' </summary>
    Private Function resolveAuthoritativeDataConflicts( _
        ByVal mpCurrentData As MyPortfolioNode, ByVal mpNewData As MyPortfolioNode) As Object

        Dim bPerformPublish As Boolean = True
        ' Uses And, not AndAlso, so both Nothing tests are evaluated. If either argument is
        ' Nothing, the method returns True without any prompt.
        If Not mpCurrentData Is Nothing And Not mpNewData Is Nothing Then
            Dim mpNode As MyPortfolioNode
            Dim mpContainingSolution As MyPortfolioSolution = Nothing
            mpNode = mpCurrentData
            ' Walks up the Parent chain, starting at mpCurrentData itself, to the nearest
            ' MyPortfolioSolution. If none is found, there is nothing to compare against and the
            ' result is True.
            Do While Not mpNode Is Nothing
                If TypeOf mpNode Is MyPortfolioSolution Then
                    mpContainingSolution = CType(mpNode, MyPortfolioSolution)
                    Exit Do
                End If
                mpNode = mpNode.Parent
            Loop

            If Not mpContainingSolution Is Nothing Then
                Dim alCurrentData As New ArrayList
                Dim alNewData As New ArrayList
                MyPortfolioUtil.findAuthoritativeDataRootNodes(mpContainingSolution, alCurrentData)
                MyPortfolioUtil.findAuthoritativeDataRootNodes(mpNewData, alNewData)
                If alCurrentData.Count > 0 And alNewData.Count > 0 Then
                    Dim alDataToClear As New ArrayList
                    Dim mpNewDataRoot As MyPortfolioDataRootNode
                    ' Compares every new authoritative root with every current one, so N new and M
                    ' current roots for one plugin can raise up to N×M dialogs.
                    For Each mpNewDataRoot In alNewData
                        Dim strPluginID As String = mpNewDataRoot.Specifications.PluginID
                        Dim mpOldDataRoot As MyPortfolioDataRootNode
                        For Each mpOldDataRoot In alCurrentData
                            ' Skips the case where the same object appears in both lists. This
                            ' happens when mpNewData already sits inside the containing solution.
                            If Not mpOldDataRoot Is mpNewDataRoot Then
                                Dim strPluginID2 As String = mpOldDataRoot.Specifications.PluginID
                                If strPluginID = strPluginID2 Then
                                    Dim frmChooseData As New frmSelectAuthoritativeData(mpOldDataRoot, mpNewDataRoot)
                                    Dim dlgChooseData As DialogResult = _
                                        frmChooseData.ShowDialog(Me)
                                    If dlgChooseData = Windows.Forms.DialogResult.Cancel Then
                                        bPerformPublish = False
                                        ' Leaves only the inner loop; the flag test after the
                                        ' inner loop then leaves the outer one.
                                        Exit For
                                    Else
                                        ' Whichever root the dialog reports as ClearNode is
                                        ' queued. Nothing is queued if it reports none, for
                                        ' example when both are kept.
                                        Dim mpRootNodeToClear As MyPortfolioDataRootNode = _
                                            frmChooseData.ClearNode
                                        If Not mpRootNodeToClear Is Nothing Then
                                            alDataToClear.Add(frmChooseData.ClearNode)
                                        End If
                                    End If
                                End If
                            End If
                        Next
                        If Not bPerformPublish Then Exit For
                    Next

                    ' Changes are applied only after every pair has been decided. A cancel partway
                    ' through therefore leaves all AuthoritativeResult flags untouched.
                    If bPerformPublish AndAlso alDataToClear.Count > 0 Then
                        ' BeginUpdate/EndUpdate suppress repainting while several tree nodes are
                        ' rebuilt. Each node is recreated so its display reflects the cleared
                        ' authoritative flag.
                        tvProjects.BeginUpdate()
                        Dim mpRootNode As MyPortfolioDataRootNode
                        For Each mpRootNode In alDataToClear
                            mpRootNode.Specifications.AuthoritativeResult = False
                            Dim tnRootNode As TreeNodeAdv = _
                                CType(findTreeNode(mpRootNode, tvProjects.Nodes(0)), TreeNodeAdv)
                            If Not tnRootNode Is Nothing Then
                                recreateTreeNode(tnRootNode, mpRootNode)
                            End If
                        Next
                        tvProjects.EndUpdate()
                    End If
                End If
            End If
        End If

        Return bPerformPublish

    End Function

    ''' <summary>
    ''' If the solution's data forbids its current state, resets the state to "Working", tells the
    ''' user, and returns the changed solution. It returns Nothing when no change is made or no
    ''' containing solution exists.
    ''' </summary>
    Private Function adjustSolutionState(ByVal mpNode As MyPortfolioNode) As MyPortfolioSolution

        Dim solution As MyPortfolioSolution = MyPortfolioUtil.findContainingSolution(mpNode)
        Dim solutionChanged As MyPortfolioSolution = Nothing
        ' A solution already in "Working" is never changed, so no data roots are scanned for it.
        If Not solution Is Nothing AndAlso solution.SolutionState <> "Working" Then
            Dim solutionData As New ArrayList
            MyPortfolioUtil.findDataRootNodes(solution, solutionData, False)
            If solutionData.Count > 0 Then
                Dim bDenySold As Boolean = False
                Dim bDenyBuilt As Boolean = False
                Dim mpData As MyPortfolioDataRootNode
                ' ORs the deny flags across all data roots, stopping early once both are set,
                ' since further roots cannot change the outcome.
                For Each mpData In solutionData
                    If CType(mpData, MyPortfolioDataRootNode).Specifications.DenySolutionAsSold Then
                        bDenySold = True
                    End If
                    If CType(mpData, MyPortfolioDataRootNode).Specifications.DenySolutionAsBuilt Then
                        bDenyBuilt = True
                    End If
                    If bDenySold And bDenyBuilt Then
                        Exit For
                    End If
                Next
                ' State strings must match exactly. Example: state "As Sold" plus any root with
                ' DenySolutionAsSold becomes "Working". "As Built" with only DenySolutionAsSold is
                ' left unchanged.
                If (bDenySold And solution.SolutionState = "As Sold") Or _
                    (bDenyBuilt And solution.SolutionState = "As Built") Then
                    solution.SolutionState = "Working"
                    solutionChanged = solution
                End If
            End If
        End If

        If Not solutionChanged Is Nothing Then
            Dim strMessage As String = String.Format(My.Resources.MSG_CHANGED_SOLUTION_STATE, vbNewLine)
            Dim strTitle As String = My.Resources.TITLE_CHANGED_SOLUTION_STATE
            MessageBox.Show(strMessage, strTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        Return solutionChanged

    End Function

    ''' <summary>
    ''' Depth-first, pre-order search for the tree node whose Tag is the very same model object,
    ''' compared by reference rather than equality. Returns the first match or Nothing; callers cast
    ''' the Object result to TreeNodeAdv.
    ''' </summary>
    Private Function findTreeNode(ByVal mpData As MyPortfolioNode, _
                                  ByVal tnNode As TreeNodeAdv) As Object
        If tnNode.Tag Is mpData Then
            Return tnNode
        Else
            Dim tnChildNode As TreeNodeAdv
            For Each tnChildNode In tnNode.Nodes
                Dim tnResult As TreeNodeAdv = findTreeNode(mpData, tnChildNode)
                If Not tnResult Is Nothing Then
                    Return tnResult
                End If
            Next
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Parameter is untyped, so any value is accepted and converted with CStr. The file is imported
    ''' under the Modeling node, or under the root if that node is absent.
    ''' </summary>
    Public Sub processCommandLineFile(ByVal strFilename)
        importSolutionFromFile(CStr(strFilename), getModelingResultsTreeNode)
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then parses the file into a model node. A Nothing file name does
    ''' nothing at all.
    ''' </summary>
    Private Sub importSolutionFromFile(ByVal strFilename As String, ByVal tnParent As TreeNodeAdv)
        If Not strFilename Is Nothing Then
            Dim strMsg As String = String.Format(My.Resources.MSG_CONFIRM_IMPORT, strFilename, tnParent.Text, vbNewLine)
            Dim dlgConfirm As DialogResult = MessageBox.Show(strMsg, _
                My.Resources.TITLE_CONFIRM_IMPORT, MessageBoxButtons.YesNo, _
                MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
            If dlgConfirm = System.Windows.Forms.DialogResult.Yes Then
                Dim bFileValid As Boolean = False
                Dim mpNode As MyPortfolioNode = MyPortfolioNodeFactory.Instance.createNodeFromXmlDocument(strFilename)
                ' Only a file whose top node is a MyPortfolioSolution is accepted. A Nothing
                ' result or any other node type produces the invalid-file error instead.
                If Not mpNode Is Nothing AndAlso TypeOf mpNode Is MyPortfolioSolution Then
                    Dim mpSolution As MyPortfolioSolution = CType(mpNode, MyPortfolioSolution)
                    bFileValid = True
                    receiveSolutionData(mpSolution, tnParent)
                End If
                If Not bFileValid Then
                    strMsg = String.Format(My.Resources.MSG_IMPORT_INVALID_FILE, strFilename)
                    MessageBox.Show(strMsg, My.Resources.TITLE_IMPORT_INVALID_FILE, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Merges an imported solution into the tree. All user prompts happen before any model or tree
    ''' change, so answering No or Cancel leaves the portfolio exactly as it was.
    ''' </summary>
    Private Sub receiveSolutionData(ByVal mpSolution As MyPortfolioSolution, ByVal tnParent As TreeNodeAdv)
        ' Matches by SolutionID across the whole portfolio, not just under tnParent.
        Dim mpCurrentSolution As MyPortfolioSolution = _
            MyPortfolioUtil.findSolution(mpSolution.SolutionID, CType(tvProjects.Nodes(0).Tag, MyPortfolioNode))
        Dim rSolutionConflict As DialogResult = DialogResult.None

        Dim dataToClear As New ArrayList
        Dim dataToDelete As New ArrayList

        If Not mpCurrentSolution Is Nothing Then
            Dim strMsg As String = String.Format(My.Resources.MSG_IMPORT_SOLUTION_CONFLICT, vbNewLine)
            ' Yes keeps the existing solution alongside the import but gives it fresh node IDs. No
            ' replaces it by removing it. Cancel aborts the whole import.
            rSolutionConflict = MessageBox.Show(strMsg, _
                My.Resources.TITLE_IMPORT_SOLUTION_CONFLICT, MessageBoxButtons.YesNoCancel, _
                MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            If rSolutionConflict = DialogResult.Cancel Then
                Exit Sub
            End If
        End If

        Dim solutionData As New ArrayList
        MyPortfolioUtil.findDataRootNodes(mpSolution, solutionData, False)
        If solutionData.Count > 0 Then
            Dim mpCurrentDataTree As New ArrayList
            MyPortfolioUtil.findDataRootNodes(CType(tvProjects.Nodes(0).Tag, MyPortfolioNode), mpCurrentDataTree, False)
            If mpCurrentDataTree.Count > 0 Then
                Dim mpData As MyPortfolioDataRootNode
                For Each mpData In solutionData
                    Dim oDataID As Object = mpData.Specifications.DataID
                    Dim oCurrentData As MyPortfolioDataRootNode
                    ' Every imported data root is compared by DataID with every data root already
                    ' in the tree, using late-bound Object equality.
                    For Each oCurrentData In mpCurrentDataTree
                        Dim oCurrentDataID As Object = oCurrentData.Specifications.DataID
                        If oDataID = oCurrentDataID Then
                            Dim mpContainingSolution As Object = MyPortfolioUtil.findContainingSolution(oCurrentData)
                            ' A DataID match inside the solution with the same SolutionID is not
                            ' treated as a conflict, since that solution is either renumbered or
                            ' removed below.
                            If Not mpContainingSolution Is mpCurrentSolution Then
                                Dim strMsg As String = String.Format(My.Resources.MSG_IMPORT_DATA_CONFLICT, vbNewLine)
                                Dim rDataConflict As DialogResult = _
                                    MessageBox.Show(strMsg, My.Resources.TITLE_IMPORT_DATA_CONFLICT, _
                                    MessageBoxButtons.YesNo, MessageBoxIcon.Warning, _
                                    MessageBoxDefaultButton.Button1)
                                ' Yes queues the existing data root to receive new IDs. No aborts
                                ' the import even though earlier conflicts were accepted, because
                                ' nothing has been applied yet.
                                If rDataConflict = DialogResult.Yes Then
                                    dataToClear.Add(oCurrentData)
                                ElseIf rDataConflict = DialogResult.No Then
                                    Exit Sub
                                End If
                            End If
                        End If
                    Next
                Next
            End If
        End If

        If rSolutionConflict = DialogResult.Yes Then
            Dim tnSolution As TreeNodeAdv = CType(findTreeNode(mpCurrentSolution, tvProjects.Nodes(0)), TreeNodeAdv)
            ' Regenerates IDs on the existing solution so it no longer clashes with the incoming
            ' copy. Its tree node is then rebuilt so it shows the new IDs.
            generateNewNodeIds(mpCurrentSolution, False, True, False)
            recreateTreeNode(tnSolution, mpCurrentSolution)
        ElseIf rSolutionConflict = DialogResult.No Then
            Dim mpParent As MyPortfolioNode = mpCurrentSolution.Parent
            Dim tnSolution As TreeNodeAdv = CType(findTreeNode(mpCurrentSolution, tvProjects.Nodes(0)), TreeNodeAdv)
            ' Removes the old solution from both the model (parent's Children) and the tree so the
            ' two stay consistent.
            mpParent.Children.Remove(mpCurrentSolution)
            tnSolution.Remove()
        End If

        Dim mpRootNode As MyPortfolioDataRootNode
        For Each mpRootNode In dataToClear
            Dim tnRootNode As TreeNodeAdv = CType(findTreeNode(mpRootNode, tvProjects.Nodes(0)), TreeNodeAdv)
            generateNewNodeIds(mpRootNode, False, True, False)
            recreateTreeNode(tnRootNode, mpRootNode)
        Next

        For Each mpRootNode In dataToDelete
            Dim tnRootNode As TreeNodeAdv = CType(findTreeNode(mpRootNode, tvProjects.Nodes(0)), TreeNodeAdv)
            Dim mpParent As MyPortfolioNode = mpRootNode.Parent
            mpParent.Children.Remove(mpRootNode)
            tnRootNode.Remove()
        Next

        ' Sets the model parent before the tree node is created, so the new solution hangs under
        ' the model object of tnParent.
        mpSolution.Parent = CType(tnParent.Tag, MyPortfolioNode)
        Dim tnNewSolution As TreeNodeAdv = _
            MyPortfolioNodeFactory.Instance.createTreeNodeAdv(mpSolution, tnParent, bDisplayAllNodes, False)
        tvProjects.SelectedNode = tnNewSolution
        ' Checks, expands and scrolls to both parent and new node so the imported solution is
        ' immediately visible and selected.
        tnParent.Checked = True
        tnNewSolution.Checked = True
        tnParent.Expand()
        tnNewSolution.Expand()
        tvProjects.EnsureVisible(tnParent)
        tvProjects.EnsureVisible(tnNewSolution)

        SynergyMetricsLog.logData("com.galdalor.pelnevan.synergy.SynergyApp", 204, 0, mpSolution.SolutionID)
        ' Marks the portfolio as having unsaved changes.
        btnSave.Enabled = True

    End Sub

    ''' <summary>
    ''' Returns the first direct child of the root labelled exactly "Modeling" (case-sensitive). It
    ''' falls back to the root node itself if there is no such child.
    ''' </summary>
    Private Function getModelingResultsTreeNode() As TreeNodeAdv
        Dim tnModelingResults As TreeNodeAdv = tvProjects.Nodes(0)
        Dim tnChild As TreeNodeAdv
        For Each tnChild In tvProjects.Nodes(0).Nodes
            If tnChild.Text = "Modeling" Then
                tnModelingResults = tnChild
                Exit For
            End If
        Next
        Return tnModelingResults
    End Function

    Private Sub btnEnvLibrary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnvLibrary.Click
        BrowseEnviromentsLibraryURL()
    End Sub

    ''' <summary>
    ''' Process.Start with a URL opens it in the system's default handler, normally the web browser.
    ''' </summary>
    Public Sub BrowseEnviromentsLibraryURL()
        Dim strURL As String = EnvLibSearchURL
        openURL(strURL)

    End Sub

    ''' <summary>
    ''' Renames the selected node. The model Label, the tree text and the title label are all
    ''' updated together so they cannot disagree.
    ''' </summary>
    Private Sub RenameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RenameToolStripMenuItem.Click
        Dim tvAdv As TreeNodeAdv = tvProjects.SelectedNode
        Dim strOldName As String = tvAdv.Text
        Dim oForm As frmRename = New frmRename(strOldName)
        Dim dr As DialogResult = oForm.ShowDialog(Me)
        If dr = DialogResult.OK Then
            Dim mpNode As MyPortfolioNode = CType(tvAdv.Tag, MyPortfolioNode)
            mpNode.Label = oForm.NewName
            tvAdv.Text = oForm.NewName
            lblTitleRight.Text = oForm.NewName
            btnSave.Enabled = True
        End If

    End Sub

#End Region

#Region " IMyPortfolioProvider Methods "

    ''' <summary>
    ''' If the window has not been shown yet, asks the main form to show the portfolio first. It
    ''' then returns the root model object, or Nothing if the tree is empty or its first node is not
    ''' a MyPortfolioRoot.
    ''' </summary>
    Public Function GetMyPortfolioRootNode() As MyPortfolioRoot Implements IMyPortfolioProvider.GetMyPortfolioRootNode
        Dim myPortfolio As MyPortfolioRoot = Nothing
        If Not bShownOnce Then
            frmMainSynergy.Instance.ShowMyPortfolio(Nothing)
        End If

        If Not (Me.tvProjects Is Nothing OrElse Me.tvProjects.Nodes Is Nothing OrElse Me.tvProjects.Nodes.Count = 0) Then

            If TypeOf Me.tvProjects.Nodes(0).Tag Is MyPortfolioRoot Then
                myPortfolio = CType(Me.tvProjects.Nodes(0).Tag, MyPortfolioRoot)
            End If
        End If

        Return myPortfolio
    End Function

    ''' <summary>
    ''' The dialog's result is not checked; a folder is created whenever the name box holds
    ''' non-blank text after it closes.
    ''' </summary>
    Public Function AddFolder(ByVal parentNode As MyPortfolioNode, ByVal parentWnd As IWin32Window) As MyPortfolioFolder Implements IMyPortfolioProvider.AddFolder

        Dim myNew As MyPortfolioFolder = Nothing
        Dim frmProject As New frmAddProject
        frmProject.ShowDialog(parentWnd)
        If Len(Trim(frmProject.tbProjectName.Text)) > 0 Then
            ' The entered name is read from the text box and then trimmed.
            Dim str As String = Trim(frmProject.tbProjectName.Text)

            Dim tnProject As TreeNodeAdv
            ' The model folder is attached to parentNode. Its tree node is added under whichever
            ' tree node carries parentNode as its Tag.
            myNew = New MyPortfolioFolder(parentNode, False)
            myNew.Label = str
            Dim tnGrandparent As TreeNodeAdv = _
                CType(findTreeNode(parentNode, tvProjects.Nodes(0)), TreeNodeAdv)
            tnProject = MyPortfolioNodeFactory.Instance.createTreeNodeAdv(myNew, tnGrandparent, bDisplayAllNodes, False)
            btnSave.Enabled = True

        End If
        frmProject.Close()
        frmProject.Dispose()
        Return myNew

    End Function

    ''' <summary>
    ''' Creates a solution only when the dialog returns OK and the trimmed name is non-blank;
    ''' otherwise it returns Nothing. Customer, opportunity and state values are stored trimmed.
    ''' </summary>
    Public Function AddSolution(ByVal parentNode As MyPortfolioNode, ByVal parentWnd As IWin32Window) As MyPortfolioSolution Implements IMyPortfolioProvider.AddSolution
        Dim myNew As MyPortfolioSolution = Nothing
        Dim frmAdd As New frmAddSolution
        Dim dr As DialogResult = frmAdd.ShowDialog(parentWnd)
        If dr = DialogResult.OK Then
            Dim strProjectName As String = Trim(CStr(frmAdd.SolutionName))
            If strProjectName.Length > 0 Then
                ' The factory builds the solution under parentNode, and its SolutionID is then
                ' used for the metrics entry below.
                myNew = MyPortfolioNodeFactory.Instance.createSolutionNode(parentNode)
                myNew.Label = strProjectName
                myNew.CustomerName = Trim(CStr(frmAdd.CustomerName))
                myNew.OpportunityID = Trim(CStr(frmAdd.OpportunityID))
                myNew.SolutionState = Trim(CStr(frmAdd.SolutionState))
                Dim tnGrandparent As TreeNodeAdv = _
                    CType(findTreeNode(parentNode, tvProjects.Nodes(0)), TreeNodeAdv)
                Dim tnNewSolution As TreeNodeAdv = _
                    MyPortfolioNodeFactory.Instance.createTreeNodeAdv(myNew, tnGrandparent, bDisplayAllNodes, False)
                btnSave.Enabled = True
                SynergyMetricsLog.logData("com.galdalor.pelnevan.synergy.SynergyApp", 201, 0, myNew.SolutionID)
            End If
        End If
        frmAdd.Close()
        frmAdd.Dispose()
        Return myNew
    End Function
#End Region

End Class
