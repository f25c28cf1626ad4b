Option Strict Off
Option Explicit On

Imports com.galdalor.pelnevan.synergy.pluginAPI
Imports com.galdalor.pelnevan.synergy.common
Imports com.galdalor.pelnevan.synergy.framework.EnvironmentLibrary
Imports Syncfusion.Windows.Forms.Tools
Imports Syncfusion.Windows.Forms
Imports Syncfusion.Drawing

Partial Public Class frmProjects
    Inherits com.galdalor.pelnevan.synergy.pluginAPI.SynergyForm
    Implements com.galdalor.pelnevan.synergy.pluginAPI.IMyPortfolioProvider

    ''' <summary>
    ''' The one shared form handed out by Instance; FormClosed sets it back to Nothing so a closed
    ''' form is never returned again.
    ''' </summary>
    Private Shared frmInstance As frmProjects = Nothing
    Private Shared objLockInstance As New Object

    Private ReadOnly Property EnvLibServer As String
        Get
            ' IIf returns Object, and Option Strict Off lets it convert to String;
            ' bUseDevProxyHost picks the test server over the production one.
            Return IIf(bUseDevProxyHost, EL_SERVER_TEST, EL_SERVER_PROD)
        End Get
    End Property

    Private ReadOnly Property EnvLibParam As String
        Get
            ' Outside developer mode this is an empty string, so the search URL gets no developer
            ' parameter.
            Return IIf(bDeveloperFlag, EL_PARAM_DEV, "")
        End Get
    End Property

    Private ReadOnly Property EnvLibSearchURL As String
        Get
            ' The server goes to EL_SERVER_URL as format argument 0 and the developer parameter as
            ' argument 1.
            Return String.Format(EL_SERVER_URL, EnvLibServer, EnvLibParam)
        End Get
    End Property

    Private ReadOnly Property EnvLibPublishURL As String
        Get
            Return String.Format(EL_PUBLISH_URL, EnvLibServer)
        End Get
    End Property

    Public Shared ReadOnly Property Instance As frmProjects
        Get
            ' The lock stops two threads that read Instance at the same moment from each building
            ' a form.
            SyncLock objLockInstance
                If frmInstance Is Nothing Then
                    frmInstance = New frmProjects()
                End If
            End SyncLock

            Return frmInstance
        End Get
    End Property

    ''' <summary>
    ''' Private, so Instance is the only way to get this form.
    ''' </summary>
    Private Sub New()
        MyBase.New(Nothing, Nothing)
    End Sub

    Protected Overrides Sub initializeForm()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' One print form, kept and reused for every print; its TreeView is cleared before each copy.
    ''' </summary>
    Dim n As New frmProjectsPrint
    ''' <summary>
    ''' Starts True and is not changed anywhere in this file.
    ''' </summary>
    Public Cancelled As Boolean = True

    ''' <summary>
    ''' Passed to the node factory each time the tree is built, so a change shows on the next
    ''' RefreshMyPortfolioTreeView.
    ''' </summary>
    Public bDisplayAllNodes As Boolean = False

    Private brSelected As BrushInfo = New BrushInfo(Color.Yellow)
    Private treeViewHighlightTracker As TreeViewAdvDragHighlightTracker = New TreeViewAdvDragHighlightTracker(tvProjects)

    Private Sub DisplayXmlFile(ByVal filename As String, ByVal tvw As TreeViewAdv)
        ' The factory reads the whole file into a model root, then the tree is built from that
        ' model.
        Dim mpRoot As MyPortfolioRoot = MyPortfolioNodeFactory.Instance.createFromXmlDocument(filename)
        DisplayMyPortfolioNodes(mpRoot, tvw)
    End Sub

    Private Sub DisplayMyPortfolioNodes(ByVal mpRoot As MyPortfolioNode, ByVal tvw As TreeViewAdv)
        ' If the factory returns Nothing, the tree keeps its old nodes rather than being cleared.
        Dim parentnode As TreeNodeAdv = MyPortfolioNodeFactory.Instance.createTreeNodeAdv(mpRoot, Nothing, bDisplayAllNodes, False)
        If (parentnode IsNot Nothing) Then
            ' BeginUpdate and EndUpdate hold back repainting while the nodes are cleared and the
            ' new root is added.
            tvw.BeginUpdate()
            tvw.Nodes.Clear()
            tvw.Nodes.Add(parentnode)
            If (tvw.Nodes.Count > 0) Then
                ' Only the root is opened one level; deeper levels stay as the factory built them.
                tvw.Nodes(0).Expand()
            End If
            tvw.EndUpdate()
        End If
    End Sub

    Public Sub RefreshMyPortfolioTreeView()
        Dim mpRoot As MyPortfolioNode
        If (tvProjects IsNot Nothing AndAlso tvProjects.Nodes IsNot Nothing AndAlso tvProjects.Nodes.Count > 0) Then
            ' The root tree node's Tag holds the model, so the tree is rebuilt from that model
            ' with the current bDisplayAllNodes; an empty tree is left alone.
            mpRoot = tvProjects.Nodes(0).Tag
            DisplayMyPortfolioNodes(mpRoot, tvProjects)
        End If
    End Sub

    Dim bShownOnce As Boolean = False

    Private Sub frmProjects_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If (ctrlDetails IsNot Nothing) Then
            ' Takes the details control out of the right panel before the form goes away.
            Me.layoutRight.Controls.Remove(ctrlDetails)
            ctrlDetails = Nothing
        End If
    End Sub

    Private Sub frmProjects_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        'When closing the form, check for change in My Portfolio, ask to be saved
        CounterProject -= 1
        Dim sText As String
        Dim iAns As MsgBoxResult = MsgBoxResult.No

        ' The prompt repeats while btnSave stays enabled; No disables it and ends the loop, and
        ' Yes ends it only if the save leaves btnSave disabled.
        While btnSave.Enabled
            sText = "Synergy 'My Portfolio' has changed." & vbCrLf & vbCrLf & "Do you want to save changes you made to '" & Me.Tag & "'?"
            iAns = MsgBox(sText, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Save Synergy 'My Portfolio' Changes?")
            If iAns = MsgBoxResult.Yes Then
                saveMyPortfolio(tvProjects, Trim(Me.Tag))
            Else
                btnSave.Enabled = False
            End If
        End While

        'reset Project Explorer to be what it was before launching frmProjects
        With frmMainSynergy.Instance
            ' These are the reverse of the settings made in Load, so the main window can start or
            ' open a portfolio again.
            .SavePortfolioToolStripMenuItem1.Enabled = False
            .SavePortfolioAsToolStripMenuItem.Enabled = False
            .ClosePortfolioToolStripMenuItem.Enabled = False
            .NewPortfolioToolStripMenuItem.Enabled = True
            .OpenPortfolioToolStripMenuItem.Enabled = True
        End With

        frmInstance = Nothing
    End Sub

    Private Sub frmProjects_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Cursor = Cursors.WaitCursor

        'menu items 'Save Portfolio As..' and 'Save Portfolio' are enabled
        '(Ie. everything is enabled except 'New Portfolio' and 'Open Portfolio')

        With frmMainSynergy.Instance
            .SavePortfolioToolStripMenuItem1.Enabled = True
            .SavePortfolioAsToolStripMenuItem.Enabled = True
            .ClosePortfolioToolStripMenuItem.Enabled = True
            .NewPortfolioToolStripMenuItem.Enabled = False
            .OpenPortfolioToolStripMenuItem.Enabled = False
        End With

        Me.AcceptButton = btOK

        ' Reading Handle makes the window handle if it does not exist yet, and the handle is
        ' stored in the shared PublicProjectHandle.
        PublicProjectHandle = Me.Handle

        ' Trim turns a Nothing Tag into an empty string, so a caller can set Tag to a path
        ' beforehand, and if it is missing the default from the settings is used.
        If Trim(Me.Tag) = "" Then
            Me.Tag = SynergySettings.Instance.getValue("MyPortfolio", "MyPortfolioDefault", Nothing)
        End If

        DisplayXmlFile(Me.Tag, tvProjects)


        ' The title shows the resolved path, which is the same path the close prompt names and the
        ' save uses.
        Me.Text = "My Portfolio -- " & Me.Tag

        ' A tree that has just loaded counts as unchanged, so closing does not ask to save until
        ' an edit enables btnSave.
        btnSave.Enabled = False
        Cursor = Cursors.Default


        ' Owner drawing of the nodes and their backgrounds is turned on only after the tree is
        ' filled.
        tvProjects.OwnerDrawNodes = True
        tvProjects.OwnerDrawNodesBackground = True
        SynergyImages.setTreeViewImages(tvProjects)
        ' Selecting the root gives enableButtons a node to act on; an empty tree leaves nothing
        ' selected.
        If (tvProjects.Nodes.Count > 0) Then
            tvProjects.SelectedNode = tvProjects.Nodes(0)
        End If

        ' Ensure that the Projects toolbar is disabled if there are no items in the tree view
        enableButtons()

    End Sub

    Private Sub frmProjects_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If Not bShownOnce Then
            bShownOnce = True
            ' An empty tree means the load failed; the message tells a missing file apart from a
            ' file that exists but gave no tree.
            If tvProjects.Nodes.Count <= 0 Then
                Dim sTitle As String = My.Resources.TITLE_CANT_LOAD_MY_PORTFOLIO
                Dim sMsg As String = Nothing
                If Not IO.File.Exists(Me.Tag) Then
                    sMsg = String.Format(My.Resources.MSG_CANT_LOAD_MY_PORTFOLIO_MISSING, Me.Tag, vbNewLine)
                Else
                    sMsg = String.Format(My.Resources.MSG_CANT_LOAD_MY_PORTFOLIO_INVALID, Me.Tag, vbNewLine)
                End If
                MessageBox.Show(sMsg, sTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ' Disabling save before Close keeps FormClosed from asking to save a portfolio
                ' that never loaded.
                btnSave.Enabled = False
                Me.Close()
            End If
        End If
    End Sub

    Private Sub bbPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        'Call Sub to Copy the Treenodes from right tv to frmprojects... 
        n.TreeView1.Nodes.Clear()
        ' Passing Nothing as the parent puts the top-level nodes at the root of the print tree.
        IterateTreeNodesToPrint(tvProjects.Nodes, Nothing)

        n.TreeView1.ExpandAll()
        n.ShowDialog(Me)

    End Sub
    'Loop through the treenodes and create a whole new export notes
    Private Sub IterateTreeNodesToPrint(ByVal lstNodes As Syncfusion.Windows.Forms.Tools.TreeNodeAdvCollection, ByVal rootNode As TreeNode)

        ' SelectedNode of the print tree works as the insert point: for root R with child A and
        ' grandchild B, R is added at the top, then A is added under R, then B under A.
        For Each tn As Syncfusion.Windows.Forms.Tools.TreeNodeAdv In lstNodes

            Dim nd As TreeNode = New TreeNode(tn.Text)
            nd.Text = tn.Text
            ' The closed image becomes the normal icon and the open image becomes the selected
            ' icon.
            nd.ImageIndex = tn.ClosedImgIndex
            nd.SelectedImageIndex = tn.OpenImgIndex

            If rootNode IsNot Nothing Then
                n.TreeView1.SelectedNode = rootNode
                n.TreeView1.SelectedNode.Nodes.Add(nd)

            Else
                n.TreeView1.Nodes.Add(nd)
                n.TreeView1.SelectedNode = nd


            End If

            ' Recursion walks the whole tree depth first, so every level is copied.
            IterateTreeNodesToPrint(tn.Nodes, nd)
        Next


    End Sub
    Private Sub ClearBackColor(Optional ByVal lstNodes As Syncfusion.Windows.Forms.Tools.TreeNodeAdvCollection = Nothing)
        ' Clears the tree's collection of checked nodes.
        tvProjects.CheckedNodes.Clear()
    End Sub

End Class
