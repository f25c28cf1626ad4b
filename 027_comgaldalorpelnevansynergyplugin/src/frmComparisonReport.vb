Imports System
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Windows.Forms
Imports com.galdalor.pelnevan.synergy.pluginAPI

''' <summary>
''' Pairs two trees. tvProjects shows the portfolio loaded from the file named in Tag. tvReport has
''' a single root, and each added item sits under a numbered "nodeResource" wrapper. The
''' ComparisonResource slots keep resource numbers unique, and the Word export walks tvReport into
''' TempString before typing it out in one pass.
''' </summary>
Public Class frmComparisonReport
    Inherits SynergyForm

    'Global Capacity Report Source Resource List
    Dim ComparisonResource(10000) As Boolean

    ''' <summary>
    ''' Accumulates the whole report body during an export; it is emptied at the start of each
    ''' export and appended to by GenerateReportIterateTreeNodes.
    ''' </summary>
    Private TempString As String
    ''' <summary>
    ''' False until the first resource node is written in an export, after which every further
    ''' resource node gets a form feed before it; reset at the start of each export.
    ''' </summary>
    Private PageBreakResource As Boolean = False

    ''' <summary>
    ''' Hands the plugin and optional portfolio source to SynergyForm; controls are built in
    ''' initializeForm, not here.
    ''' </summary>
    Public Sub New(ByVal plugin As SynergyPlugin, Optional ByVal mpSource As MyPortfolioDataRootNode = Nothing)
        MyBase.New(plugin, mpSource)
    End Sub


    ''' <summary>
    ''' Nothing else in this class calls InitializeComponent, so every control the Load handler
    ''' touches depends on this override having run.
    ''' </summary>
    Protected Overrides Sub initializeForm()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Receives the selected portfolio node's Tag. Because this default returns False, the add
    ''' button in tvProjects_AfterSelect stays hidden unless an override returns True for the node.
    ''' </summary>
    Protected Overridable Function includeNodeInReport(ByVal mpNode As pluginAPI.MyPortfolioNode) As Boolean
        'Abstract function to get specific to the plug-in which determines if the selected node should be included in a report nor not
        Return False
    End Function


    ''' <summary>
    ''' Sets up both trees before any selection event can arrive. The report root it creates must be
    ''' tvReport.Nodes(0), because bbModelingResulttoReport_Click adds resources there.
    ''' </summary>
    Private Sub frmComparisonReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim nodeMyPortfolioRoot As New TreeNode()
        Dim nodeResource As New TreeNode()

        tvProjects.ImageList = SynergyImages.myPortfolioImages
        tvReport.ImageList = SynergyImages.myPortfolioImages

        ' Pressing Enter in the search box clicks btOk, which runs the same search as bbSearch.
        Me.AcceptButton = btOk

        'Specify Report Creation Time
        lblReportCreated.Text = "Report Created: " & Now.ToShortDateString & " " & Now.ToShortTimeString


        'Populate my Solution(s) window
        If Trim(CStr(Tag)).Length = 0 Then
            ' A blank Tag falls back to the profile's default portfolio; the same Tag then names
            ' the file, the window title and the portfolio root label.
            Tag = myPlugin.getApplicationProfileString("MyPortfolio", "MyPortfolioDefault")
        End If
        DisplayXmlFile(Tag, tvProjects)
        Text = myPlugin.getPluginName & " -- " & Tag

        'Populate Resource Tree
        GroupBox2.Text = myPlugin.getPluginName & " Resources"
        tvReport.BeginUpdate()
        tvReport.Nodes.Clear()
        ' The root's Tag is the string "nodeRoot", not "nodeResource", so tvReport_AfterSelect
        ' never offers removal of the root.
        Dim nodeRoot As New TreeNode()
        nodeRoot.Name = "nodeRoot"
        nodeRoot.Text = myPlugin.getPluginName & " Resources"
        nodeRoot.Tag = "nodeRoot"
        nodeRoot.ImageIndex = 24
        nodeRoot.SelectedImageIndex = 24
        tvReport.Nodes.Add(nodeRoot)
        tvReport.EndUpdate()

        'Hide Add/Remove from Report Buttons
        bbModelingResulttoReport.Visible = False
        ' Both buttons stay hidden until a selection in either tree decides which one applies.
        bbRemoveModelingResultfromReport.Visible = False

    End Sub


    '********************************************
    'Routine to load the xml file (My Solutions) *
    '********************************************
    Private Sub DisplayXmlFile(ByVal filename As String, ByVal tvw As TreeView)
        Dim portfolioNode As System.Windows.Forms.TreeNode
        Dim mpFactory As MyPortfolioNodeFactory
        Dim mpRoot As MyPortfolioRoot

        ' The file is parsed by the factory into a MyPortfolioRoot, then turned into one TreeNode
        ' that replaces everything in the target tree; only the top level is expanded.
        mpFactory = MyPortfolioNodeFactory.Instance

        mpRoot = mpFactory.createFromXmlDocument(filename)

        portfolioNode = mpFactory.createTreeNode(mpRoot, Nothing, False, True)
        ' The label reads the form's Tag rather than the filename argument; in the Load handler
        ' the two are the same value.
        portfolioNode.Text = "My Portfolio (" & Tag & ")"

        tvw.BeginUpdate()
        tvw.Nodes.Clear()
        tvw.Nodes.Add(portfolioNode)
        tvw.Nodes(0).Expand()
        tvw.EndUpdate()
    End Sub


    '***********************
    'Handle Cancel Dialog *
    '***********************
    Private Sub bbCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbClose.Click
        Me.Close()
    End Sub

    Private Sub clAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    '************************************************************
    'Generate the next available Source Resource for the report *
    '************************************************************
    Private Function GetNextCapacityComparisonResourceNumber()
        ' Scans slots 1 to 10000 for the first free one, marks it used and returns its index. Slot
        ' 0 is never handed out. Example: with 1, 2 and 3 taken and 2 later freed, the next call
        ' returns 2. If every slot is taken, the loop ends with loopCount at 10001 and nothing is
        ' marked.
        Dim loopCount As Integer

        For loopCount = 1 To 10000 'Maximum Number of source resources
            If Not ComparisonResource(loopCount) Then
                ComparisonResource(loopCount) = True
                Exit For
            End If
        Next loopCount

        Return loopCount
    End Function

    '******************************************************************
    'Determine what options to make available when selecting My Solns
    '******************************************************************
    Private Sub tvProjects_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvProjects.AfterSelect

        ' AfterSelect can fire while the node is not actually selected, so both conditions guard
        ' the button change.
        If Not tvProjects.SelectedNode Is Nothing AndAlso tvProjects.SelectedNode.IsSelected Then


            'Only show add to report button if item is a modeling result object type
            If includeNodeInReport(tvProjects.SelectedNode.Tag) Then
                ' Showing add hides remove, so only the action that fits the focused tree is
                ' offered.
                bbModelingResulttoReport.Visible = True
                bbRemoveModelingResultfromReport.Visible = False
            Else
                bbModelingResulttoReport.Visible = False
            End If

        End If
    End Sub

    '***********************************************************************
    'Determine what options to make available when selecting Report Tree
    '***********************************************************************
    Private Sub tvReport_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvReport.AfterSelect

        If Not tvReport.SelectedNode Is Nothing AndAlso tvReport.SelectedNode.IsSelected Then
            ' Only nodes whose Tag is the exact string "nodeResource" count. The root ("nodeRoot")
            ' and the cloned result nodes under a resource do not.
            Dim resourceNode As Boolean = False

            'Only show remove to report button if item is a comparison report resource node
            If tvReport.SelectedNode.Tag.GetType Is GetType(String) Then
                If tvReport.SelectedNode.Tag = "nodeResource" Then
                    resourceNode = True
                End If
            End If

            If resourceNode Then
                bbRemoveModelingResultfromReport.Visible = True
                bbModelingResulttoReport.Visible = False
            Else
                bbRemoveModelingResultfromReport.Visible = False
            End If

        End If
    End Sub

    '******************************************************************
    'On click of Find Solution in My Solns find all like named solns
    '******************************************************************
    Private Sub bbSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbSearch.Click
        ' Old highlights are cleared first, so only matches for the current text remain yellow.
        ClearBackColor()
        FindByText()
    End Sub
    Private Sub btOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btOk.Click
        ClearBackColor()
        FindByText()
    End Sub
    ''' <summary>
    ''' Resets every node below the top level to white; top-level nodes are skipped here, just as
    ''' FindRecursive never tests them.
    ''' </summary>
    Private Sub ClearBackColor()
        Dim Child As TreeNode
        For Each Child In tvProjects.Nodes
            ClearRecursive(Child)
        Next
    End Sub
    Private Sub ClearRecursive(ByVal parentNode As TreeNode)
        Dim subnode As TreeNode
        For Each subnode In parentNode.Nodes
            subnode.BackColor = System.Drawing.Color.White
            ClearRecursive(subnode)
        Next
    End Sub
    Private Sub FindByText()
        Dim Child As TreeNode
        ' A blank or all-space search leaves the tree merely cleared.
        If Len(Trim(tbSearch.Text)) > 0 Then
            For Each Child In tvProjects.Nodes
                FindRecursive(Child)
            Next
        End If
    End Sub
    Private Sub FindRecursive(ByVal tNode As TreeNode)
        Dim subnode As TreeNode
        For Each subnode In tNode.Nodes
            ' Case-insensitive substring match. Example: "disk" matches "RAID Disk Set".
            ' EnsureVisible expands the ancestors so each hit can be seen.
            If InStr(LCase(subnode.Text), LCase(tbSearch.Text)) > 0 Then
                subnode.BackColor = System.Drawing.Color.Yellow
                subnode.EnsureVisible()
            End If
            FindRecursive(subnode)
        Next
    End Sub
    ''' <summary>
    ''' Any click in the portfolio tree drops the search highlighting.
    ''' </summary>
    Private Sub tvProjects_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tvProjects.Click
        Dim Child As TreeNode
        For Each Child In tvProjects.Nodes
            ClearRecursive(Child)
        Next
    End Sub


    '**********************************************
    'Remove a modeling result from a report
    '**********************************************
    Private Sub bbRemoveModelingResultfromReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbRemoveModelingResultfromReport.Click

        Dim answer As MsgBoxResult    'Response to the dialog box
        Dim strPrompt As String       'String to hold the prompt in the message box
        strPrompt = "Are you sure you wish to delete this " & myPlugin.getPluginName & " Resource '" & tvReport.SelectedNode.Text & "'" _
            & vbNewLine _
            & "and all of its sub project folders and objects?"

        ' DefaultButton2 makes No the default, so pressing Enter does not delete.
        answer = MsgBox(strPrompt, MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, _
             "Delete Capacity Comparison Report Resource?")

        If answer = MsgBoxResult.Yes Then

            Dim locationNumberSign As Integer
            Dim Number As Integer

            'Parse Out Resource # from Tree
            locationNumberSign = InStr(tvReport.SelectedNode.Text, "#")
            ' The number after the first '#' frees its slot for reuse. Example: "X Resource #7"
            ' gives Mid "7", so slot 7 becomes free. The node and its subtree are removed either
            ' way.
            If locationNumberSign > 0 Then
                Number = CInt(Mid(tvReport.SelectedNode.Text, locationNumberSign + 1))

                'Remove Source Resource # from global list
                ComparisonResource(Number) = False
            End If

            'Remove from report tree
            tvReport.SelectedNode.Remove()

        Else
            Exit Sub
        End If



    End Sub
    '********************************************
    'Add a modeling result to a report           *
    '********************************************
    Private Sub bbModelingResulttoReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbModelingResulttoReport.Click
        ' The button is only shown for nodes includeNodeInReport accepts, but the selection is
        ' checked again before the Tag is used.
        If Not tvProjects.SelectedNode Is Nothing AndAlso tvProjects.SelectedNode.IsSelected Then

            Dim mpFactory As pluginAPI.MyPortfolioNodeFactory
            Dim mpNode As pluginAPI.MyPortfolioNode
            Dim cloneMpNode As pluginAPI.MyPortfolioNode
            Dim resultNode As TreeNode
            Dim nodeResource As TreeNode

            'Get Originating Node
            mpFactory = pluginAPI.MyPortfolioNodeFactory.Instance
            ' The portfolio TreeNode's Tag is treated as its MyPortfolioNode; the report is built
            ' from the factory's cloneNode result, not from this node itself.
            mpNode = tvProjects.SelectedNode.Tag
            cloneMpNode = mpFactory.cloneNode(mpNode)

            'Create the tree node for the cloned node
            resultNode = mpFactory.createTreeNode(cloneMpNode, Nothing, False, True)


            'Create Capacity Comparison Report Nodes
            nodeResource = New TreeNode()
            nodeResource.Name = "nodeResource"
            ' The number comes from GetNextCapacityComparisonResourceNumber, and the remove
            ' handler parses it back out of this text after the '#'.
            nodeResource.Text = myPlugin.getPluginName & " Resource #" & GetNextCapacityComparisonResourceNumber()
            nodeResource.Tag = "nodeResource"
            nodeResource.ImageIndex = 24
            nodeResource.SelectedImageIndex = 24

            'Add to tree
            tvReport.BeginUpdate()
            ' Every resource is a direct child of the root, and the result node sits beneath it.
            tvReport.Nodes(0).Nodes.Add(nodeResource)
            nodeResource.Nodes.Add(resultNode)
            ' Selecting the new result node runs tvReport_AfterSelect, which resets the button
            ' visibility for the report tree.
            tvReport.SelectedNode = resultNode
            resultNode.EnsureVisible()
            tvReport.EndUpdate()


        End If

    End Sub
    '********************************************
    'Generate MS Word Document Report            *
    '********************************************
    Private Sub bbGenerateMSWordDoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbGenerateMSWordDoc.Click

        ' Word is driven through late-bound COM objects, so every member call below is resolved at
        ' run time.
        Dim objWordApplication As Object = CreateObject("Word.Application")
        Dim objWordDocument As Object = CreateObject("Word.Document")

        ' Cleared so the first resource in this document gets no page break in front of it.
        PageBreakResource = False

        objWordApplication.Visible = True
        objWordDocument = objWordApplication.Documents.Add()
        objWordDocument.Activate()

        'Add Title
        With objWordApplication.Selection
            .Font.Name = "Arial"
            .Font.Size = 24
            .Font.Bold = True
            ' Paragraph alignment 1 centres the heading lines; 0 is used later for left-aligned
            ' body text.
            .ParagraphFormat.Alignment = 1
            .TypeText("GaldaLor Synergy" & vbNewLine & myPlugin.getPluginName & vbNewLine)
        End With

        'Add Date and Time
        With objWordApplication.Selection
            .Font.Name = "Arial"
            .Font.Size = 12
            .Font.Bold = True
            .ParagraphFormat.Alignment = 1
            .TypeText("Report Generated: " & Now.ToShortDateString & vbNewLine & vbNewLine)
        End With

        'Perform Analysis
        TempString = ""
        Dim tmpNode As TreeNode
        ' Only the root sits at the top level, so its text heads the body and the recursion adds
        ' everything below it.
        For Each tmpNode In tvReport.Nodes
            TempString = TempString & tmpNode.Text & vbNewLine
            GenerateReportIterateTreeNodes(tmpNode, 0)
        Next
        With objWordApplication.Selection
            .Font.Name = "Arial"
            .Font.Size = 10
            .Font.Bold = False
            .ParagraphFormat.Alignment = 0
            ' The whole body is typed in one call, and the Chr(12) characters collected during the
            ' walk become page breaks in the document.
            .TypeText(TempString)
        End With

        With objWordApplication.Selection
        End With


    End Sub
    ''' <summary>
    ''' Depth-first walk that appends each node on its own line, indented one tab per level below
    ''' the root. Example: resource nodes get one tab, their result nodes two, and the children of
    ''' those three.
    ''' </summary>
    Private Sub GenerateReportIterateTreeNodes(ByVal originalNode As TreeNode, ByVal TabCount As Integer)
        'Recursive Report Iterative Routine
        Dim tabSpaces As String = String.Empty
        Dim tmpNode As TreeNode
        Dim isResourceNode As Boolean
        Dim loopCounter As Integer

        TabCount = TabCount + 1

        For loopCounter = 1 To TabCount
            tabSpaces = tabSpaces & vbTab
        Next

        For Each tmpNode In originalNode.Nodes


            ' Only the Tag string "nodeResource" marks a resource; any other Tag type or value is
            ' treated as ordinary content.
            isResourceNode = False
            'Check if Node is a capacity comparison resource
            If tmpNode.Tag.GetType Is GetType(String) Then
                If tmpNode.Tag = "nodeResource" Then
                    isResourceNode = True
                End If
            End If

            'Generate Page Break Between Resource Nodes
            If isResourceNode Then
                ' PageBreakResource is a field, so it persists across recursive calls. Example:
                ' with resources #1, #2 and #3, form feeds are written before #2 and #3 only.
                If Not PageBreakResource Then
                    PageBreakResource = True
                Else
                    TempString = TempString & Chr(12)
                End If
            End If

            ' Each node starts a new line, which is why the body after the root's own line begins
            ' with a blank line.
            TempString = TempString & vbNewLine & tabSpaces & tmpNode.Text


            'Create a node with the same text
            Dim substituteNode As TreeNode
            substituteNode = New TreeNode(tmpNode.Text)

            'Recurse through all children of the original node
            GenerateReportIterateTreeNodes(tmpNode, TabCount)

        Next

    End Sub
End Class
