Imports System.ComponentModel
Imports System.IO
Imports com.galdalor.pelnevan.synergy.common

Partial Public Class frmProjects
    Inherits pluginAPI.SynergyForm
    Implements pluginAPI.IMyPortfolioProvider

    Private Sub mnuProjectsRenameProjectFolder_Click(sender As System.Object, e As System.EventArgs) Handles mnuProjectsRenameProjectFolder.Click
        ' Renames only when the selected node carries a MyPortfolioFolder; any other tag leaves
        ' the dialog unopened.
        If Not tvProjects.SelectedNode.Tag Is Nothing Then
            If TypeOf (tvProjects.SelectedNode.Tag) Is pluginAPI.MyPortfolioFolder Then
                Dim mpFolder As pluginAPI.MyPortfolioFolder = CType(tvProjects.SelectedNode.Tag, pluginAPI.MyPortfolioFolder)
                Dim frmRenameFolder As New frmAddProject
                frmRenameFolder.Text = "Rename Project Folder"
                frmRenameFolder.tbProjectName.Text = mpFolder.Label
                Dim answer As DialogResult = frmRenameFolder.ShowDialog(Me)
                If answer = DialogResult.OK Then
                    ' VB evaluates the comparison left to right as (Text = Label) = False, so the
                    ' label is written and Save enabled only when the entered name differs from
                    ' the current one.
                    If frmRenameFolder.tbProjectName.Text = mpFolder.Label = False Then
                        mpFolder.Label = frmRenameFolder.tbProjectName.Text
                        tvProjects.SelectedNode.Text = mpFolder.Label
                        btnSave.Enabled = True
                    End If
                End If
                ' The dialog is closed explicitly whether it returned OK or not.
                frmRenameFolder.Close()
                frmRenameFolder.Dispose()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clears any previous search highlighting before running a new search, so hits from an earlier
    ''' term do not stay marked.
    ''' </summary>
    Private Sub bbSearch_Click(sender As System.Object, e As System.EventArgs) Handles bbSearch.Click
        ClearBackColor(Nothing)
        FindByText()
        Return
    End Sub

    ''' <summary>
    ''' Same sequence as the search button, so both controls give identical results.
    ''' </summary>
    Private Sub btOK_Click(sender As System.Object, e As System.EventArgs) Handles btOK.Click
        ClearBackColor(Nothing)
        FindByText()
        Return
    End Sub

    Private Sub mnuSolutionsRenameSolution_Click(sender As System.Object, e As System.EventArgs) Handles mnuSolutionsRenameSolution.Click
        If Not tvProjects.SelectedNode.Tag Is Nothing Then
            If TypeOf (tvProjects.SelectedNode.Tag) Is pluginAPI.MyPortfolioSolution Then
                Dim mpSolution As pluginAPI.MyPortfolioSolution = CType(tvProjects.SelectedNode.Tag, pluginAPI.MyPortfolioSolution)
                ' The dialog is seeded with all six solution fields, but only name, customer,
                ' opportunity and state are read back below.
                Dim frmRenameSolution As New frmAddSolution(mpSolution.Label, mpSolution.CustomerName, mpSolution.OpportunityID, mpSolution.SolutionState, mpSolution.DenyAsSold, mpSolution.DenyAsBuilt)
                frmRenameSolution.Text = "Edit Solution"
                Dim answer As DialogResult = frmRenameSolution.ShowDialog(Me)
                If answer = DialogResult.OK Then
                    Dim bChanged As Boolean = False
                    ' Each field is compared separately so bChanged records whether anything at
                    ' all differs; only then is Save enabled and the node rebuilt.
                    If frmRenameSolution.SolutionName <> mpSolution.Label Then
                        mpSolution.Label = CType(frmRenameSolution.SolutionName, String)
                        tvProjects.SelectedNode.Text = mpSolution.Label
                        bChanged = True
                    End If
                    If frmRenameSolution.CustomerName <> mpSolution.CustomerName Then
                        mpSolution.CustomerName = CType(frmRenameSolution.CustomerName, String)
                        bChanged = True
                    End If
                    If frmRenameSolution.OpportunityID <> mpSolution.OpportunityID Then
                        mpSolution.OpportunityID = CType(frmRenameSolution.OpportunityID, String)
                        bChanged = True
                    End If
                    If frmRenameSolution.SolutionState <> mpSolution.SolutionState Then
                        mpSolution.SolutionState = CType(frmRenameSolution.SolutionState, String)
                        bChanged = True
                    End If
                    Dim sbSelected As Integer()
                    ' The styling is applied to the current node on every OK, even when no field
                    ' changed: "As Built" gets left image 33 and dark green text, and any other
                    ' state clears the image and restores the tree's default colour.
                    If mpSolution.SolutionState = "As Built" Then
                        sbSelected = New Integer() {33}
                        tvProjects.SelectedNode.LeftImageIndices = sbSelected
                        tvProjects.SelectedNode.TextColor = System.Drawing.Color.DarkGreen
                    Else
                        sbSelected = New Integer() {}
                        tvProjects.SelectedNode.LeftImageIndices = sbSelected
                        tvProjects.SelectedNode.TextColor = tvProjects.ForeColor
                    End If
                    If bChanged = True Then
                        btnSave.Enabled = True
                        ' The node is rebuilt from the updated solution so every label and image
                        ' the factory derives from it is refreshed, not only the text set above.
                        recreateTreeNode(tvProjects.SelectedNode, mpSolution)
                    End If
                End If
                frmRenameSolution.Close()
                frmRenameSolution.Dispose()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Replaces a tree node in place with a new one built from mpNewData, keeping its position
    ''' among its siblings and restoring the selection if the old node held it.
    ''' BeginUpdate/EndUpdate wrap the swap so the tree repaints once.
    ''' </summary>
    Private Sub recreateTreeNode(tnCurrent As Syncfusion.Windows.Forms.Tools.TreeNodeAdv, mpNewData As pluginAPI.MyPortfolioNode)
        tvProjects.BeginUpdate()
        ' Selection is matched by reference equality of the Tag objects, taken before the old node
        ' is removed.
        Dim bWasSelected As Boolean = (tnCurrent.Tag Is tvProjects.SelectedNode.Tag)
        ' The parent argument is Nothing here because the new node is placed by hand with Insert
        ' below.
        Dim tnAdvNew As Syncfusion.Windows.Forms.Tools.TreeNodeAdv = pluginAPI.MyPortfolioNodeFactory.Instance.createTreeNodeAdv(mpNewData, Nothing, bDisplayAllNodes, False)
        Dim nIndex As Integer = tnCurrent.Index
        ' Inserting before removing keeps the slot: with the old node at index 2, the new one goes
        ' to 2, the old shifts to 3 and is then removed, leaving the new node at 2.
        tnCurrent.Parent.Nodes.Insert(nIndex, tnAdvNew)
        tnCurrent.Remove()
        If bWasSelected = True Then
            tvProjects.SelectedNode = tnAdvNew
            tvProjects.EnsureVisible(tvProjects.SelectedNode)
        End If
        tvProjects.EndUpdate()
    End Sub

    ''' <summary>
    ''' Shared by the project and solution menus; the new appointment becomes a child of whichever
    ''' node is selected.
    ''' </summary>
    Private Sub mnuProjectsAddAppointment_Click(sender As System.Object, e As System.EventArgs) Handles mnuProjectsAddAppointment.Click, mnuAddSolutionAppointment.Click
        Dim tNode As Syncfusion.Windows.Forms.Tools.TreeNodeAdv = tvProjects.SelectedNode
        Dim dlgProjectAppointment As New frmAddAppointment
        ' The dialog result is not checked; an appointment is created only when the name box holds
        ' text.
        dlgProjectAppointment.ShowDialog(Me)
        If Len(dlgProjectAppointment.tbAppointmentName.Text) > 0 Then
            Dim mpNewAppt As New pluginAPI.MyPortfolioAppointment(CType(tNode.Tag, pluginAPI.MyPortfolioNode))
            ' The name is taken from the control's Text, then trimmed; " Kickoff " yields
            ' "Kickoff".
            Dim sTemp As String = Trim(dlgProjectAppointment.tbAppointmentName.Text)
            mpNewAppt.Label = sTemp
            mpNewAppt.DateTime = dlgProjectAppointment.dtpAppointmentDate.Value
            mpNewAppt.RemindMe = dlgProjectAppointment.cbRemindMe.Checked
            ' Unlike recreateTreeNode, the parent node is passed to the factory here and the
            ' result is not inserted by this method.
            Dim tnNew As Syncfusion.Windows.Forms.Tools.TreeNodeAdv = pluginAPI.MyPortfolioNodeFactory.Instance.createTreeNodeAdv(mpNewAppt, tNode, bDisplayAllNodes, False)
            tnNew.Expand()
            tnNew.BringIntoView()
            btnSave.Enabled = True
        End If
        dlgProjectAppointment.Dispose()
    End Sub

    Private Sub mnuAppointmentsDeleteAppointment_Click(sender As System.Object, e As System.EventArgs) Handles mnuAppointmentsDeleteAppointment.Click
        ' Deletion is delegated with the node type label "Appointment" and both flags false.
        handle_Delete_Node(tvProjects.SelectedNode, "Appointment", False, False)
    End Sub

    Private Sub mnuAppointmentsEditAppointment_Click(sender As System.Object, e As System.EventArgs) Handles mnuAppointmentsEditAppointment.Click
        handle_Edit_Appointment(tvProjects.SelectedNode)
    End Sub

    Private Sub handleImportSolution_Click(sender As System.Object, e As System.EventArgs) Handles bbImportFromXML.Click, mnuProjectsImportSolution.Click

        If Not tvProjects.SelectedNode Is Nothing Then
            ' Import needs a node that is both set as SelectedNode and actually marked selected.
            If tvProjects.SelectedNode.IsSelected = True Then

                Dim t As Type = tvProjects.SelectedNode.Tag.GetType
                ' Exact type comparison with Is GetType, so subclasses of the folder or root types
                ' do not qualify; enableButtons applies the same test to the toolbar button.
                If t Is GetType(pluginAPI.MyPortfolioFolder) Or _
                                t Is GetType(pluginAPI.MyPortfolioRoot) Then
                    OpenFileDialog1.Title = "Import Solution into Synergy 'My Portfolio'"
                    OpenFileDialog1.Filter = "EL Data Files (*.eldata)|*.eldata"
                    OpenFileDialog1.FileName = ""
                    OpenFileDialog1.Multiselect = False

                    ' Show open file dialog box
                    Dim result As DialogResult = OpenFileDialog1.ShowDialog()

                    ' Process open file dialog box results
                    If result = DialogResult.OK Then
                        ' Open document
                        If OpenFileDialog1.FileName <> "" Then
                            ' The file is imported under the selected folder or root node.
                            importSolutionFromFile(OpenFileDialog1.FileName, tvProjects.SelectedNode)
                        End If
                    Else
                        'cancelled
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Order matters only for display: highlighting is cleared, toolbar buttons follow the new
    ''' selection, then the right-hand pane is rebuilt.
    ''' </summary>
    Private Sub tvProjects_AfterSelect(sender As System.Object, e As System.EventArgs) Handles tvProjects.AfterSelect
        ClearBackColor(Nothing)
        enableButtons()
        updateDetails()
    End Sub

    ''' <summary>
    ''' Returns Nothing when there is no selection, no tag, or a tag that is not a MyPortfolioNode;
    ''' updateDetails treats Nothing as a plain tree node.
    ''' </summary>
    Private Function getSelectedMyPortfolioNode() As pluginAPI.MyPortfolioNode
        Dim mpNode As pluginAPI.MyPortfolioNode = Nothing
        If Not tvProjects.SelectedNode Is Nothing Then
            If Not tvProjects.SelectedNode.Tag Is Nothing Then
                If TypeOf (tvProjects.SelectedNode.Tag) Is pluginAPI.MyPortfolioNode Then
                    mpNode = CType(tvProjects.SelectedNode.Tag, pluginAPI.MyPortfolioNode)
                End If
            End If
        End If
        Return mpNode
    End Function

    Private Sub updateDetails()
        Dim sDetails As String = String.Empty
        Dim imgDetails As Image = Nothing
        Dim mpNode As pluginAPI.MyPortfolioNode = getSelectedMyPortfolioNode()
        ' The handler is requested even when mpNode is Nothing; a Nothing handler skips all custom
        ' icon and control loading below.
        Dim handler As pluginAPI.IMyPortfolioDetailsHandler = MyPortfolioDetailsHandlerFactory.Instance.createHandler(mpNode)

        Dim ctrlNewDetails As Control = Nothing

        If Not mpNode Is Nothing Then
            sDetails = mpNode.Label
            imgDetails = pluginAPI.SynergyImages.myPortfolioImages.Images.Item(mpNode.ImageIndex)
            ' Data root nodes show the owning plugin's command link bitmap in place of the tree
            ' image, when the plugin supplies one.
            If TypeOf mpNode Is pluginAPI.MyPortfolioDataRootNode Then
                Dim mpRoot As pluginAPI.MyPortfolioDataRootNode = CType(mpNode, pluginAPI.MyPortfolioDataRootNode)
                Dim imgLogo As Image

                Dim plugin As pluginAPI.SynergyPlugin = pluginAPI.SynergyPluginManager.findPlugin(mpRoot.Specifications.PluginID)
                imgLogo = plugin.getCommandLinkBitmap()
                If Not imgLogo Is Nothing Then
                    imgDetails = imgLogo

                End If
            End If

        Else
            ' in this case the node is not a synergy node
            If Not tvProjects.SelectedNode Is Nothing Then
                sDetails = tvProjects.SelectedNode.Text

                ' A negative ExpandImageIndex is skipped, so only a real index is looked up in the
                ' image list.
                If Not tvProjects.SelectedNode.ExpandImageIndex < 0 Then
                    imgDetails = pluginAPI.SynergyImages.myPortfolioImages.Images.Item(tvProjects.SelectedNode.ExpandImageIndex)
                End If
            End If

        End If

        ' first handle the loading of controls
        If Not handler Is Nothing Then
            ' Priority of the icon runs from lowest to highest: the node's tree image, then the
            ' plugin logo, then the handler's icon.
            Dim newI As Image = handler.getDetailsIcon(mpNode)
            If Not newI Is Nothing Then
                imgDetails = newI
            End If

            ctrlNewDetails = handler.getDetailsControl(mpNode)

            handler.setDetailsData(mpNode)
        End If

        ' The old control is removed only when a different one replaces it; if the handler returns
        ' the same instance, it stays in place and is re-added at the same cell.
        If Not ctrlDetails Is Nothing And Not ctrlNewDetails Is ctrlDetails Then
            layoutRight.Controls.Remove(ctrlDetails)
        End If
        If Not ctrlNewDetails Is Nothing Then
            layoutRight.Controls.Add(ctrlNewDetails, 0, 1)
        End If
        ' Kept even when Nothing, so the next call knows no details control is currently hosted.
        ctrlDetails = ctrlNewDetails

        lblTitleRight.Text = sDetails
        pbIcon.Image = imgDetails
        If Not imgDetails Is Nothing Then
            ' The icon box is never smaller than 32x32: a 16x16 image gives 32x32, and a 48x24
            ' image gives 48x32.
            pbIcon.Width = System.Math.Max(32, imgDetails.Width)
            pbIcon.Height = System.Math.Max(32, imgDetails.Height)
        Else
            pbIcon.Width = 32
            pbIcon.Height = 32
        End If


    End Sub

    ''' <summary>
    ''' Derives toolbar state from the selected node's exact type: folders and the root allow
    ''' import, solutions allow export and publishing, and the environment library button depends
    ''' only on the login context.
    ''' </summary>
    Private Sub enableButtons()
        Dim bImport As Boolean = False
        Dim bExport As Boolean = False
        Dim bPublish As Boolean = False
        Dim bEnvLib As Boolean = False

        ' True only when the current login context is WEB, whatever node is selected.
        bEnvLib = LoginUtil.Instance.Context = LoginUtil.LoginContext.WEB

        If Not tvProjects.SelectedNode Is Nothing Then
            If tvProjects.SelectedNode.IsSelected = True Then
                Dim t As Type = tvProjects.SelectedNode.Tag.GetType
                If t Is GetType(pluginAPI.MyPortfolioFolder) Then
                    Dim mpFolder As pluginAPI.MyPortfolioFolder = CType(tvProjects.SelectedNode.Tag, pluginAPI.MyPortfolioFolder)
                    Dim solution As pluginAPI.MyPortfolioSolution = pluginAPI.MyPortfolioUtil.findContainingSolution(mpFolder)
                    ' A folder allows import only when it is not nested inside a solution.
                    bImport = solution Is Nothing
                ElseIf t Is GetType(pluginAPI.MyPortfolioRoot) Then
                    bImport = True
                ElseIf t Is GetType(pluginAPI.MyPortfolioSolution) Then
                    bExport = True
                    ' IIf always evaluates its condition as True here, so bPublish takes
                    ' LoginUtil.Instance.Authenticated; bEnvLib is evaluated but never chosen.
                    bPublish = IIf(True, LoginUtil.Instance.Authenticated, bEnvLib)
                End If
            End If
        End If

        bbImportFromXML.Enabled = bImport
        bbExportToXML.Enabled = bExport
        btnPublish.Enabled = bPublish
        btnEnvLibrary.Enabled = bEnvLib

    End Sub

    Private Sub bbCancel_Click(sender As System.Object, e As System.EventArgs) Handles bbCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checked nodes keep their own TextColor when painted, so the green "As Built" colour and
    ''' similar styling survive on checked nodes.
    ''' </summary>
    Private Sub tvProjects_BeforeNodePaint(sender As System.Object, e As Syncfusion.Windows.Forms.Tools.TreeNodeAdvPaintEventArgs) Handles tvProjects.BeforeNodePaint
        If e.Node.Checked = True Then
            e.ForeColor = e.Node.TextColor
        End If
    End Sub

    Private Sub tvProjects_NodeBackgroundPaint(sender As System.Object, e As Syncfusion.Windows.Forms.Tools.TreeNodeAdvPaintBackgroundEventArgs) Handles tvProjects.NodeBackgroundPaint
        If e.Node.Checked = True Then
            ' Checked nodes get the brSelected background, so Checked serves as a visual marker
            ' separate from the tree's selection.
            e.BrushInfo = brSelected
        End If
    End Sub

    Private Sub ShowHiddenNodesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ShowHiddenNodesToolStripMenuItem.Click
        ' After toggling, the whole tree is rebuilt from the first root node's portfolio data so
        ' hidden nodes appear or disappear everywhere.
        bDisplayAllNodes = Not bDisplayAllNodes
        If tvProjects.Nodes.Count > 0 Then
            Dim tvTree As Syncfusion.Windows.Forms.Tools.TreeNodeAdv = tvProjects.Nodes(0)
            Dim mpRoot As pluginAPI.MyPortfolioNode = CType(tvTree.Tag, pluginAPI.MyPortfolioNode)
            DisplayMyPortfolioNodes(mpRoot, tvProjects)
        End If
    End Sub

    Private Sub mnuProjects_Opening(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles mnuProjects.Opening
        If bDisplayAllNodes Then
            ' The menu text is set each time the menu opens, so it always shows the action the
            ' next click will take.
            ShowHiddenNodesToolStripMenuItem.Text = "Hide 'Hidden' Nodes"
        Else
            ShowHiddenNodesToolStripMenuItem.Text = "Show Hidden Nodes"
        End If
    End Sub


#Region "Publishing"

    ''' <summary>
    ''' Starts an asynchronous publish. The solution's old publisher fields are copied into
    ''' PublishData and then overwritten with the current license user and time, so PublishCompleted
    ''' can restore them if publishing fails. Nothing happens for a Nothing solution.
    ''' </summary>
    Private Sub publishSolutionToGaldaLor(mpSolution As pluginAPI.MyPortfolioSolution)
        If Not mpSolution Is Nothing Then
            Dim lm As licensing.LicenseManager = licensing.LicenseManager.getInstance()

            Dim pubData As New PublishData()

            Dim mainApp As frmMainSynergy = frmMainSynergy.Instance

            pubData.strOldPublishedBy = mpSolution.PublishedBy
            pubData.strOldPublishedByFullName = mpSolution.PublishedByFullName
            pubData.strOldPublisherEmail = mpSolution.PublisherEmail
            pubData.dateOldPublished = mpSolution.PublishedDate
            pubData.bOldDevData = mpSolution.DevData
            pubData.mpSolution = mpSolution

            mpSolution.PublishedBy = lm.getLicenseUser()
            mpSolution.PublishedByFullName = lm.getLicenseUserFullName()
            mpSolution.PublisherEmail = lm.getUserEmail()
            mpSolution.PublishedDate = System.DateTime.Now
            ' The developer flag is sent with the published data and is also among the fields
            ' restored on failure.
            mpSolution.DevData = common.modCommon.bDeveloperFlag

            mainApp.setStatusMessage("Publishing solution...")

            Dim progText As String = String.Format("Your solution is being published to the GaldaLor Environment Library.{0}{0}Please wait...", vbCrLf)
            pubData.frmProgress = New commonForms.frmStatus("Publishing Solution", progText)


            pubData.frmProgress.Show(mainApp)
            ' The main window stays disabled, and this form shows a wait cursor, until
            ' PublishCompleted runs; it re-enables the window on every outcome.
            mainApp.Enabled = False
            Me.UseWaitCursor = True
            Dim bg As New BackgroundWorker
            AddHandler bg.DoWork, AddressOf DoPublishWork
            AddHandler bg.RunWorkerCompleted, AddressOf PublishCompleted
            ' PublishData is the only state passed to the worker; it carries the inputs, the saved
            ' old values, the progress form and the result back to PublishCompleted.
            bg.RunWorkerAsync(pubData)

        End If

    End Sub

    ''' <summary>
    ''' Runs on the worker thread and uses the proxy route. e.Result is always set to the argument,
    ''' so the completion handler gets the same PublishData object back with the response or error
    ''' filled in.
    ''' </summary>
    Private Sub DoPublishWork(sender As Object, e As DoWorkEventArgs)
        If TypeOf (e.Argument) Is PublishData Then
            Dim pubData As PublishData = CType(e.Argument, PublishData)
            DoProxyPublish(pubData)
        End If
        e.Result = e.Argument
    End Sub

    ''' <summary>
    ''' Publishes by calling the SOAP service directly at EnvLibPublishURL and stores its reply in
    ''' svcResponse. Errors are caught and turned into a message, so the worker never ends with an
    ''' exception.
    ''' </summary>
    Private Sub DoDirectPublish(pubData As PublishData)
        If Not pubData Is Nothing Then
            Try
                Dim svcPub As SynergyWebReference.SynergyServices = New SynergyWebReference.SynergyServices()
                svcPub.Url = EnvLibPublishURL
                ' An XML declaration line is put before the solution's serialised XML.
                Dim strXMLData As String = "<?xml version=""1.0"" encoding=""utf-8""?>" & vbCrLf & pubData.mpSolution.toXML("")
                pubData.svcResponse = svcPub.Publish(strXMLData, "")

            Catch ex As Net.WebException
                ' Network failures use a fixed resource message that receives only vbCrLf, so no
                ' exception details are shown.
                pubData.strErrorMessage = String.Format(My.Resources.Resources.MSG_PUBLISH_FAILED_NET, vbCrLf)
                pubData.svcResponse = Nothing

            Catch ex2 As Exception
                ' Other failures include the full exception text as argument 0 and vbCrLf as
                ' argument 1.
                pubData.strErrorMessage = String.Format(My.Resources.Resources.MSG_PUBLISH_FAILED, ex2.ToString(), vbCrLf)
                pubData.svcResponse = Nothing
            End Try

        End If
    End Sub

    Private Sub DoProxyPublish(pubData As PublishData)
        If Not pubData Is Nothing Then
            Try
                Dim strXMLData As String = "<?xml version=""1.0"" encoding=""utf-8""?>" & vbCrLf & pubData.mpSolution.toXML("")
                ' The reply object is what PublishCompleted checks; Nothing there means an
                ' exception was caught and strErrorMessage holds the reason.
                pubData.pubResponse = EnvLibUtil.Instance.publish(strXMLData)

            Catch ex As Net.WebException
                pubData.strErrorMessage = String.Format(My.Resources.Resources.MSG_PUBLISH_FAILED_NET, vbCrLf)
                pubData.pubResponse = Nothing

            Catch ex2 As Exception
                pubData.strErrorMessage = String.Format(My.Resources.Resources.MSG_PUBLISH_FAILED, ex2.ToString(), vbCrLf)
                pubData.pubResponse = Nothing
            End Try

        End If
    End Sub

    ''' <summary>
    ''' BackgroundWorker raises this on the thread that started it, so the UI is updated here. It
    ''' restores the UI, classifies the result, and either rolls back the publisher fields or saves
    ''' and logs the success.
    ''' </summary>
    Private Sub PublishCompleted(sender As Object, e As RunWorkerCompletedEventArgs)
        If TypeOf (e.Result) Is PublishData Then
            Dim pubData As PublishData = CType(e.Result, PublishData)
            Me.UseWaitCursor = False
            frmMainSynergy.Instance.clearStatusMessage()
            frmMainSynergy.Instance.Enabled = True
            pubData.frmProgress.Close()
            ' Lets the closing progress form repaint away before the modal message box blocks the
            ' message loop.
            Application.DoEvents()

            ' Success is the default; the checks below override it.
            Dim msg As String = My.Resources.Resources.MSG_PUBLISH_SUCCEEDED
            Dim ttl As String = My.Resources.Resources.TITLE_PUBLISH_SUCCEEDED
            Dim btns As MessageBoxButtons = MessageBoxButtons.OK
            Dim icon As MessageBoxIcon = MessageBoxIcon.Information
            Dim bRevertChanges As Boolean = False

            ' Three outcomes change the default: no reply is a failure with the caught message, a
            ' false status is a failure with the service's details, and success with non-empty
            ' details is a warning.
            If pubData.pubResponse Is Nothing Then
                ttl = My.Resources.Resources.TITLE_PUBLISH_FAILED
                msg = pubData.strErrorMessage
                icon = MessageBoxIcon.Exclamation
                bRevertChanges = True
            ElseIf Not pubData.pubResponse.bEnvLibReturnStatus Then
                ttl = My.Resources.Resources.TITLE_PUBLISH_FAILED
                msg = String.Format(My.Resources.Resources.MSG_PUBLISH_FAILED, pubData.pubResponse.strPublishFailDetails, vbCrLf)
                icon = MessageBoxIcon.Exclamation
                bRevertChanges = True
            ElseIf Not pubData.pubResponse.strPublishFailDetails Is Nothing AndAlso pubData.pubResponse.strPublishFailDetails.Length > 0 Then
                ttl = My.Resources.Resources.TITLE_PUBLISH_WARNING
                msg = String.Format(My.Resources.Resources.MSG_PUBLISH_WARNING, pubData.pubResponse.strPublishFailDetails, vbCrLf)
            End If

            If bRevertChanges Then
                ' Restores the values saved in publishSolutionToGaldaLor so a failed attempt
                ' leaves no trace of the new publisher on the solution.
                pubData.mpSolution.PublishedBy = pubData.strOldPublishedBy
                pubData.mpSolution.PublishedByFullName = pubData.strOldPublishedByFullName
                pubData.mpSolution.PublisherEmail = pubData.strOldPublisherEmail
                pubData.mpSolution.PublishedDate = pubData.dateOldPublished
                pubData.mpSolution.DevData = pubData.bOldDevData
            Else
                ' The selected node is rebuilt from the solution so it shows the new publisher
                ' data, then the portfolio is written to the path held in the form's Tag.
                recreateTreeNode(Me.tvProjects.SelectedNode, pubData.mpSolution)
                saveMyPortfolio(tvProjects, Trim(CType(Me.Tag, String)))

                ' Records the successful publish in the metrics log against the solution's
                ' SolutionID.
                metrics.SynergyMetricsLog.logData("com.galdalor.pelnevan.synergy.SynergyApp", 203, 0, pubData.mpSolution.SolutionID)
            End If

            ' Shown last, after rollback or save, so the message reflects the final state of the
            ' solution.
            MessageBox.Show(msg, ttl, btns, icon)
        End If

    End Sub
#End Region


End Class
