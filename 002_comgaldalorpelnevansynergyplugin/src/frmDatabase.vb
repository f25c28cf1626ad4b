Imports com.galdalor.pelnevan.synergy.common
Imports com.galdalor.pelnevan.synergy.database

''' <summary>
''' Base docked window that shows a tree filled by an overridable loader and lets the user expand,
''' collapse and highlight nodes by text. On Load it enables export only when
''' modCommon.EasterEggUnlocked is set, clears the tree and calls do_Load_Treeview between
''' BeginUpdate and EndUpdate, so subclasses supply the nodes and the export action. Every search
''' first clears old highlights, then marks matching nodes yellow.
''' </summary>
Public Class frmDatabase
    Inherits pluginAPI.SynergyForm

    Public Sub New(ByVal plugin As pluginAPI.SynergyPlugin, Optional ByVal mpSource As pluginAPI.MyPortfolioDataRootNode = Nothing)
        MyBase.New(plugin, mpSource)
    End Sub

    Protected Overrides Sub initializeForm()

        InitializeComponent()

    End Sub


    Private Sub bbClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bbClose.Click
        Me.Close()
    End Sub

    Private Sub frmHardware_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Pressing Enter in the search box clicks btOK, which runs the same clear-then-search as
        ' the toolbar button.
        AcceptButton = btOK
        If modCommon.EasterEggUnlocked Then
            bbExportToXML.Enabled = True
        Else
            bbExportToXML.Enabled = False
        End If

        tvHardware.BeginUpdate()

        tvHardware.Nodes.Clear()
        do_Load_Treeview()

        tvHardware.EndUpdate()

        tbSearch.Focus()

    End Sub

    ''' <summary>
    ''' Empty here, so the base form shows an empty tree; subclasses override it to add nodes to
    ''' tvHardware, which has already been cleared.
    ''' </summary>
    Protected Overridable Sub do_Load_Treeview()

    End Sub

    Private Sub bbExpandAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bbExpandAll.Click
        tvHardware.ExpandAll()
    End Sub

    Private Sub bbCollapseTree_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bbCollapseTree.Click
        tvHardware.CollapseAll()
    End Sub

    Private Sub ClearBackColor()

        Dim tNode As TreeNode

        For Each tNode In tvHardware.Nodes
            ClearRecursive(tNode)
        Next tNode

    End Sub

    ''' <summary>
    ''' Resets only descendants, so the top-level nodes passed in from ClearBackColor keep their
    ''' color; FindRecursive never highlights top-level nodes either.
    ''' </summary>
    Private Sub ClearRecursive(ByVal treeNode As TreeNode)

        Dim subNode As TreeNode = Nothing


        For Each subNode In treeNode.Nodes
            subNode.BackColor = Color.White
            ClearRecursive(subNode)
        Next subNode

    End Sub


    Private Sub FindByText()

        Dim tNode As TreeNode

        ' Input that is empty or only spaces skips the search, so nothing stays highlighted after
        ' ClearBackColor.
        If Len(Trim(tbSearch.Text)) > 0 Then

            For Each tNode In tvHardware.Nodes
                FindRecursive(tNode)
            Next
        End If


    End Sub

    Private Sub FindRecursive(ByVal tNode As TreeNode)


        Dim subNode As TreeNode = Nothing
        For Each subNode In tNode.Nodes
            ' Case-insensitive substring test: searching "Disk" matches a node "hard disk" because
            ' InStr returns 6; the search text itself is not trimmed here.
            If InStr(LCase(subNode.Text), LCase(tbSearch.Text)) > 0 Then
                subNode.BackColor = Color.Yellow
                ' Opens every ancestor branch of each match and scrolls it into view, so the last
                ' match found ends up visible.
                subNode.EnsureVisible()
            End If

            FindRecursive(subNode)
        Next subNode

    End Sub

    Private Sub bbSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ClearBackColor()
        FindByText()
    End Sub

    Private Sub btOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btOK.Click
        ' Clearing first is needed because FindRecursive only sets yellow and never resets nodes
        ' that no longer match.
        ClearBackColor()
        FindByText()
    End Sub

    Private Sub bbSearch_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbSearch.Click
        ClearBackColor()
        FindByText()
    End Sub

    ''' <summary>
    ''' Does nothing in the base form; only subclasses that override it export anything.
    ''' </summary>
    Protected Overridable Sub bbExportToXML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbExportToXML.Click

    End Sub
End Class
