Imports CalreRix

''' <summary>
''' Builds an ordered list of Word modules for one document. The left tree lists the module files
''' under the selected language folder, grouped by parent folder. Adding a module copies its node
''' into the right tree and disables the source node, so each module can be used once. Picking a
''' preset clears the right tree and refills it from PresetMembers rows in Order. UpdateMe must run
''' after every change to the right tree, because it enables Generate only while a Title node is
''' first and a Last node is last. Generate then passes the Doc paths, in on-screen order, to
''' ModularWord.
''' </summary>
Public Class frmChooseDocModules


    ''' <summary>
    ''' Root folder holding one subfolder per language/template set; both getAvailableLanguages and
    ''' ReadAvailableDocModules read beneath it.
    ''' </summary>
    Private DocModuleDir As String

    ''' <summary>
    ''' Every node in both trees carries one of these in its Tag, and the handlers cast Tag back to
    ''' it, so any new node must be given one.
    ''' </summary>
    Public Structure DocInfo
        Public Type As DocType
        Public Doc As String
        Public ReadOnly1 As Boolean
        Public Ordinal As Long
        Public Sub New(ByVal Filename As String, ByVal Type As DocType, Optional ByVal ReadOnly1 As Boolean = False, Optional ByVal Ordinal As Long = -1)
            Doc = Filename
            Me.Type = Type
            Me.ReadOnly1 = ReadOnly1
            Me.Ordinal = Ordinal
        End Sub
    End Structure

    Private languageList As String()

    ''' <summary>
    ''' Directory marks group nodes, which can never be added to the document.
    ''' </summary>
    Public Enum DocType
        Directory = 0
        Doc
    End Enum

    Public Sub New()


        InitializeComponent()
        ' Mono's BindingSource drops the DataMember set before its DataSource (as the designer orders them): set it again.
        PresetsBindingSource.DataMember = "Presets"
        ' The language items must be filled before SelectedItem is set, because that assignment
        ' raises SelectedIndexChanged, which loads the left tree. If the stored default is not
        ' among the items, nothing is selected and the tree stays empty.
        DocModuleDir = ASPEN_Util.GetPluginDirectory() + "\DocumentModules"
        getAvailableLanguages()
        ComboBox_Language.SelectedItem = CStr(SDS_Globals.ASPEN_Settings("DefaultOutputLanguage"))
        ComboBox1.SelectedIndex = -1
        ' DataDirectory is set here, before the Load handler runs the table adapters' Fill calls.
        AppDomain.CurrentDomain.SetData("DataDirectory", ASPEN_Util.GetPluginDirectory())
        chkSort.Checked = CBool(SDS_Globals.ASPEN_Settings("OptionSortWordOutput"))

    End Sub

    ''' <summary>
    ''' Like does a wildcard substring match, so with ["Title_Page", "Intro", "Last_Page"] Generate
    ''' is enabled, while ["Intro", "Title_Page", "Last_Page"] fails the first check. A single node
    ''' named "Title_Last" passes both checks.
    ''' </summary>
    Private Sub UpdateMe()

        ' An empty list disables Generate but leaves any earlier error text on the button.
        If TreeViewAdv2.Nodes.Count = 0 Then
            Button_Generate.Enabled = False
            Return
        End If

        If TreeViewAdv2.Nodes(0).Text Like "*Title*" = False Then
            Button_Generate.Enabled = False
            ErrorProvider1.BlinkStyle = ErrorBlinkStyle.NeverBlink
            ErrorProvider1.SetError(Button_Generate, "Must have a Title Page as the first module of a document.")
        ElseIf TreeViewAdv2.Nodes(TreeViewAdv2.Nodes.Count - 1).Text Like "*Last*" = False Then 'must have Last Page as the last page of the doc.
            Button_Generate.Enabled = False
            ErrorProvider1.BlinkStyle = ErrorBlinkStyle.NeverBlink
            ErrorProvider1.SetError(Button_Generate, "Last page must be the last module of a document. Please move the last page down to the buttom.")
        Else
            Button_Generate.Enabled = True
            ErrorProvider1.SetError(Button_Generate, "")
        End If

        Return

    End Sub

    Public Sub ReadAvailableDocModules()
        ' A three-character extension pattern such as "*.doc" also matches ".docx" files in
        ' Directory.GetFiles, and every subfolder depth is searched.
        Dim allFiles As String() = IO.Directory.GetFiles(DocModuleDir & "\" & ComboBox_Language.SelectedItem, "*.doc", IO.SearchOption.AllDirectories)
        For Each file As String In allFiles
            'Select the directory from "Tier4\CLP4_Comp_Health.doc"
            Dim FilePieces As String() = file.Split("\"c, "/"c)
            ' For "Tier4\CLP4_Comp_Health.doc", the module name becomes "CLP4_Comp_Health" and the
            ' group becomes "Tier4". Only the text before the first dot is kept.
            Dim PageInfo As String() = FilePieces(FilePieces.Length - 1).Split(".")
            Dim PageNames As String() = PageInfo(0).Split("_")
            ' Only the immediate parent folder is used, so a file lying directly in the language
            ' folder is grouped under the language name.
            Dim PageDirectory As String = FilePieces(FilePieces.Length - 2)

            'Exclude backup files from the document module list. This is for SMVI files.
            If PageDirectory Like "SMVI" Then
                Continue For
            End If
            ' Searching the whole tree keeps one group node per folder name, so folders with the
            ' same name at different depths share a group.
            Dim DirectoryTreeNode = FindTreeNode(PageDirectory, DocType.Directory, TreeViewAdv1.Root)
            If DirectoryTreeNode Is Nothing Then
                DirectoryTreeNode = New Syncfusion.Windows.Forms.Tools.TreeNodeAdv()
                DirectoryTreeNode.Text = PageDirectory
                ' The group node's Tag holds the path of the first file found in that folder.
                DirectoryTreeNode.Tag = New DocInfo(file, DocType.Directory)
                DirectoryTreeNode.ShowCheckBox = False
                TreeViewAdv1.Nodes.Add(DirectoryTreeNode) 'Add to the end
            End If

            Dim tn As Syncfusion.Windows.Forms.Tools.TreeNodeAdv = New Syncfusion.Windows.Forms.Tools.TreeNodeAdv()
            ' This text is the key that the preset loader uses to find the node again. If two
            ' folders hold the same file name, the first match in search order wins.
            tn.Text = PageInfo(0)
            tn.Tag = New DocInfo(file, DocType.Doc)
            tn.ShowCheckBox = False
            DirectoryTreeNode.Nodes.Add(tn)
        Next
        ' Sorts the top-level group nodes by their text.
        TreeViewAdv1.Nodes.Sort(SortOrder.Ascending)
        Return
    End Sub

    Public Sub getAvailableLanguages()
        Dim allLanguages As String() = IO.Directory.GetDirectories(DocModuleDir)
        For Each file As String In allLanguages
            Dim Pieces As String() = file.Split("\"c, "/"c)
            Dim Language As String = Pieces(Pieces.Length - 1)
            ' Folders whose names begin with a dot are skipped.
            If Not Language.StartsWith(".") Then
                ComboBox_Language.Items.Add(Language)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Searches depth-first: the node itself, then its children, then its following siblings, one
    ''' recursive call per sibling. Starting from Root therefore covers the whole tree. Returns
    ''' Nothing when there is no match.
    ''' </summary>
    Public Function FindTreeNode(ByVal SearchText As String, ByVal SearchNodeType As DocType, ByVal myNode As Syncfusion.Windows.Forms.Tools.TreeNodeAdv) As Syncfusion.Windows.Forms.Tools.TreeNodeAdv

        If myNode Is Nothing Then
            Return Nothing
        End If

        ' A node whose Tag is Nothing converts to a default DocInfo whose Type is Directory (0),
        ' so such nodes, Root among them, can match only a Directory search.
        Select Case CType(myNode.Tag, DocInfo).Type
            Case SearchNodeType
                If SearchText = myNode.Text Then
                    Return myNode
                End If
        End Select

        Dim CN As Syncfusion.Windows.Forms.Tools.TreeNodeAdv
        If (myNode.HasChildren) Then
            For Each CN In myNode.Nodes
                Dim found As Syncfusion.Windows.Forms.Tools.TreeNodeAdv = FindTreeNode(SearchText, SearchNodeType, CN)
                If Not found Is Nothing Then Return found
            Next
        End If

        If Not myNode.NextNode Is Nothing Then

            Dim NextNodeSearch As Syncfusion.Windows.Forms.Tools.TreeNodeAdv = FindTreeNode(SearchText, SearchNodeType, myNode.NextNode)
            If Not NextNodeSearch Is Nothing Then Return NextNodeSearch

        End If

        Return Nothing

    End Function

    Private Sub TreeViewAdv1_Click(sender As Object, e As System.EventArgs) Handles TreeViewAdv1.Click
        If TreeViewAdv1.SelectedNode Is Nothing Then
            Return
        End If
        ' Group nodes and already-added (disabled) nodes are deselected, so Add stays disabled for
        ' them.
        If TreeViewAdv1.SelectedNode.Enabled = False Or CType(TreeViewAdv1.SelectedNode.Tag, DocInfo).Type = DocType.Directory Then
            TreeViewAdv1.SelectedNode = Nothing
            Button_Add.Enabled = False
        Else
            Button_Add.Enabled = True
        End If
        ' Clearing the right tree's selection leaves only one list with an active selection at a
        ' time.
        Button_Remove.Enabled = False
        TreeViewAdv2.SelectedNode = Nothing

    End Sub

    Private Sub Button_Add_Click(sender As System.Object, e As System.EventArgs) Handles Button_Add.Click
        If TreeViewAdv1.SelectedNode Is Nothing Then
            Return
        End If
        Add_Doc(TreeViewAdv1.SelectedNode)
        Button_Add.Enabled = False
        UpdateMe()
    End Sub

    Private Sub Button_Remove_Click(sender As System.Object, e As System.EventArgs) Handles Button_Remove.Click
        If Not TreeViewAdv2.SelectedNode Is Nothing Then
            Remove_Doc(TreeViewAdv2.SelectedNode)
            Button_Remove.Enabled = False
            UpdateMe()
        End If
    End Sub

    ''' <summary>
    ''' The copy shares the source Tag and is appended at the end of the right tree. Disabling the
    ''' source node is what stops the Click and DoubleClick handlers from adding it again.
    ''' </summary>
    Private Sub Add_Doc(ByVal tn1 As Syncfusion.Windows.Forms.Tools.TreeNodeAdv)

        If tn1 Is Nothing Then
            MsgBox("Please select a document to add")
        End If
        Dim tn2 As Syncfusion.Windows.Forms.Tools.TreeNodeAdv = New Syncfusion.Windows.Forms.Tools.TreeNodeAdv()
        tn2.Text = tn1.Text
        tn2.Tag = tn1.Tag
        tn2.ShowCheckBox = False
        tn1.Enabled = False
        TreeViewAdv2.Nodes.Add(tn2)

    End Sub

    ''' <summary>
    ''' The left node is found again by its file path and re-enabled. The right node is removed
    ''' only when that lookup succeeds.
    ''' </summary>
    Private Sub Remove_Doc(ByVal tn2 As Syncfusion.Windows.Forms.Tools.TreeNodeAdv)

        If Not tn2 Is Nothing Then
            Dim tn1 As Syncfusion.Windows.Forms.Tools.TreeNodeAdv = FindDocNodeByPath(CType(tn2.Tag, DocInfo).Doc, TreeViewAdv1.Root)
            If Not tn1 Is Nothing Then
                tn1.Enabled = True
                tn2.Remove()
            End If
        End If

    End Sub

    Private Function FindDocNodeByPath(ByVal Path As String, ByVal myNode As Syncfusion.Windows.Forms.Tools.TreeNodeAdv) As Syncfusion.Windows.Forms.Tools.TreeNodeAdv
        For Each CN As Syncfusion.Windows.Forms.Tools.TreeNodeAdv In myNode.Nodes
            If CType(CN.Tag, DocInfo).Type = DocType.Doc AndAlso CType(CN.Tag, DocInfo).Doc = Path Then Return CN
            Dim found As Syncfusion.Windows.Forms.Tools.TreeNodeAdv = FindDocNodeByPath(Path, CN)
            If Not found Is Nothing Then Return found
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Up and Down are enabled by the node's position: Up is disabled for the first node and Down
    ''' for the last.
    ''' </summary>
    Private Sub TreeViewAdv2_Click(sender As Object, e As System.EventArgs) Handles TreeViewAdv2.Click
        Button_Remove.Enabled = True
        Button_Add.Enabled = False
        TreeViewAdv1.SelectedNode = Nothing

        If TreeViewAdv2.SelectedNode Is Nothing Then
            Return
        End If

        If TreeViewAdv2.SelectedNode.PrevNode Is Nothing Then
            Button_Up.Enabled = False
        Else
            Button_Up.Enabled = True
        End If

        If TreeViewAdv2.SelectedNode.NextNode Is Nothing Then
            Button_Down.Enabled = False
        Else
            Button_Down.Enabled = True
        End If
    End Sub

    Private Sub Button_Up_Click(sender As System.Object, e As System.EventArgs) Handles Button_Up.Click

        Dim tn1 As Syncfusion.Windows.Forms.Tools.TreeNodeAdv = TreeViewAdv2.SelectedNode
        If Not tn1 Is Nothing Then
            Dim prevNode As Syncfusion.Windows.Forms.Tools.TreeNodeAdv = tn1.PrevNode

            If prevNode Is Nothing Then
                Return
            End If

            ' Moving before the previous sibling swaps the two, so [A, B, C] with C selected
            ' becomes [A, C, B]. Reselecting the node keeps later Up and Down clicks acting on the
            ' same node.
            tn1.Move(prevNode, Syncfusion.Windows.Forms.Tools.NodePositions.Before)
            TreeViewAdv2.SelectedNode = tn1
            If tn1.PrevNode Is Nothing Then
                Button_Up.Enabled = False
            End If
            Button_Down.Enabled = True
            UpdateMe()
        Else
            MsgBox("No document was selected in the right document list. Please select the document you want to move first.")
        End If

    End Sub

    Private Sub Button_Down_Click(sender As System.Object, e As System.EventArgs) Handles Button_Down.Click
        Dim tn1 As Syncfusion.Windows.Forms.Tools.TreeNodeAdv = TreeViewAdv2.SelectedNode
        If Not tn1 Is Nothing Then
            Dim nextNode As Syncfusion.Windows.Forms.Tools.TreeNodeAdv = tn1.NextNode

            If nextNode Is Nothing Then
                Return
            End If

            ' The mirror of Up: [A, B, C] with A selected becomes [B, A, C].
            tn1.Move(nextNode, Syncfusion.Windows.Forms.Tools.NodePositions.After)
            TreeViewAdv2.SelectedNode = tn1
            If tn1.NextNode Is Nothing Then
                Button_Down.Enabled = False
            End If
            Button_Up.Enabled = True
            UpdateMe()
        Else
            MsgBox("No document was selected in the right document list. Please select the document you want to move first.")
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking adds a module without using the Add button; group nodes and already-used
    ''' nodes are ignored.
    ''' </summary>
    Private Sub TreeViewAdv1_DoubleClick(sender As Object, e As System.EventArgs) Handles TreeViewAdv1.DoubleClick
        If TreeViewAdv1.SelectedNode Is Nothing Then
            Return
        End If

        If CType(TreeViewAdv1.SelectedNode.Tag, DocInfo).Type = DocType.Doc Then
            If TreeViewAdv1.SelectedNode.Enabled = True Then
                Add_Doc(TreeViewAdv1.SelectedNode)
            End If
        End If
        UpdateMe()
    End Sub


    Private Sub Button_Generate_Click(sender As System.Object, e As System.EventArgs) Handles Button_Generate.Click

        Dim files As List(Of String) = New List(Of String)
        ' File paths are collected in the right tree's current order, which is the module order
        ' handed to the template.
        For Each node As Syncfusion.Windows.Forms.Tools.TreeNodeAdv In TreeViewAdv2.Nodes
            files.Add(CType(node.Tag, DocInfo).Doc)
        Next

        ' The sort flag must be set before OpenAndPopulateTemplate runs.
        ModularWord.IsSorted = chkSort.Checked
        ModularWord.OpenAndPopulateTemplate(ModularWord.project, files)
        'Log the option usage
        Try
            ' Logging runs only after generation returns. Only MissingMethodException is caught
            ' here; any other exception propagates.
            SDSMetricsLog.logSDSMetrics(3, ModularWord.project.customerName, ModularWord.project.projectName)
        Catch ex As MissingMethodException
            MsgBox("Some of the functions in SDS have to be disabled since your GaldaLor Synergy is out of date. To fully utilize all of the SDS functions, you need upgrade your GaldaLor Synergy to 2.2.0.4 or above.")
        End Try

    End Sub

    Private Sub frmChooseDocModules_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Filling Presets gives ComboBox1 its items through PresetsBindingSource. The two other
        ' tables are used by the preset handler.
        Me.PresetsTableAdapter.Fill(Me.DocsDataSet.Presets)
        Me.PresetMembersTableAdapter1.Fill(Me.DocsDataSet.PresetMembers)
        Me.DocListTableAdapter1.Fill(Me.DocsDataSet.DocList)
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

        ' Clearing the tree through Remove_Doc, rather than Nodes.Clear, re-enables each module's
        ' source node in the left tree.
        While TreeViewAdv2.Nodes.Count > 0
            Remove_Doc(TreeViewAdv2.Root.FirstNode)
        End While

        ' Single quotes in the preset name are doubled, as DataTable.Select filter syntax
        ' requires, and members are taken in ascending Order.
        For Each PresetRow As DocsDataSet.PresetMembersRow In Me.DocsDataSet.PresetMembers.Select("Preset = '" & Replace(CStr(ComboBox1.SelectedValue), "'", "''") & "'", "Order ASC")
            Dim DocRow As DocsDataSet.DocListRow = Me.DocsDataSet.DocList.FindByDocName(PresetRow.DocName)
            If DocRow Is Nothing Then Continue For
            ' Members with no matching module under the current language are skipped without a
            ' message.
            Dim DocNode = FindTreeNode(DocRow.DocName, DocType.Doc, TreeViewAdv1.Root)
            If Not DocNode Is Nothing Then
                Add_Doc(DocNode)
            End If
        Next

        UpdateMe()

    End Sub

    Private Sub frmChooseDocModules_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        ' Clears any preset selection left after the bound list was filled in Load, so the form
        ' opens with an empty right tree.
        ComboBox1.SelectedIndex = -1
        UpdateMe()
    End Sub

    Private Sub Button_MakeDefault_Click(sender As System.Object, e As System.EventArgs) Handles Button_MakeDefault.Click
        If SDS_Globals.ASPEN_Settings.ContainsKey("DefaultOutputLanguage") Then
            ' Updates the key if it exists, otherwise adds it; the constructor reads this key when
            ' the form is created.
            SDS_Globals.ASPEN_Settings("DefaultOutputLanguage") = ComboBox_Language.SelectedItem
        Else
            SDS_Globals.ASPEN_Settings.Add("DefaultOutputLanguage", ComboBox_Language.SelectedItem)
        End If
    End Sub


    Private Sub ComboBox_Language_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles ComboBox_Language.SelectedIndexChanged
        ' Both trees are cleared directly because every left node is about to be rebuilt. Clearing
        ' the preset afterwards means its handler finds empty trees.
        TreeViewAdv1.Root.Nodes.Clear()
        TreeViewAdv2.Root.Nodes.Clear()
        ComboBox1.SelectedIndex = -1
        ReadAvailableDocModules()
        UpdateMe()
    End Sub
End Class
