Imports Syncfusion
Imports Syncfusion.Windows
Imports Syncfusion.Windows.Forms
Imports Syncfusion.Windows.Forms.Tools
Imports com.galdalor.pelnevan.synergy.pluginAPI

''' <summary>
''' Lets the user pick one of two portfolio root nodes shown in side-by-side trees and reports the
''' choice through UseNode and ClearNode. The constructor builds each tree with a single root. The
''' two toggles act as a mutually exclusive pair, and choosing either one enables OK. UseNode
''' returns the Tag of the chosen tree's first node, and ClearNode returns the Tag of the other
''' tree's first node. Cancel unchecks both toggles, so both properties then return Nothing.
''' </summary>
Public Class frmSelectAuthoritativeData

    ''' <summary>
    ''' InitializeComponent must run first because initializeTreeView fills the trees it creates.
    ''' </summary>
    Public Sub New(ByVal mpCurrentData As MyPortfolioDataRootNode, ByVal mpNewData As MyPortfolioDataRootNode)
        InitializeComponent()
        initializeTreeView(tvCurrentData, mpCurrentData)
        initializeTreeView(tvNewData, mpNewData)
    End Sub

    Public ReadOnly Property ClearNode() As MyPortfolioDataRootNode
        Get
            If btnUseCurrentData.Checked Then
                Return tvNewData.Nodes(0).Tag
            ElseIf btnUseNewData.Checked Then
                Return tvCurrentData.Nodes(0).Tag
            End If
            ' Reached when neither toggle is checked, as after Cancel.
            Return Nothing
        End Get
    End Property

    Public ReadOnly Property UseNode() As MyPortfolioDataRootNode
        Get
            If btnUseCurrentData.Checked Then
                Return tvCurrentData.Nodes(0).Tag
            ElseIf btnUseNewData.Checked Then
                Return tvNewData.Nodes(0).Tag
            End If
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Makes mpData the only root of tv, so Nodes(0) in UseNode and ClearNode is this root. Does
    ''' nothing when either argument is Nothing.
    ''' </summary>
    Private Sub initializeTreeView(ByVal tv As TreeViewAdv, ByVal mpData As MyPortfolioDataRootNode)
        If tv Is Nothing Or mpData Is Nothing Then Exit Sub
        Dim add As TreeNodeAdv
        add = MyPortfolioNodeFactory.Instance.createTreeNodeAdv(CType(mpData, MyPortfolioNode), Nothing, True, True)
        SynergyImages.setTreeViewImages(tv)
        tv.Nodes.Add(add)
        tv.Nodes(0).Expand()
        tv.SelectedNode = tv.Nodes(0)
        tv.EnsureVisible(tv.SelectedNode)
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        btnUseCurrentData.Checked = False
        btnUseNewData.Checked = False
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnUseCurrentData_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUseCurrentData.Click
        ' Setting Checked here keeps this toggle on even after a repeated click has auto-toggled
        ' it off, so OK is never enabled without a choice.
        btnUseCurrentData.Checked = True
        btnUseNewData.Checked = False
        btnOK.Enabled = True
    End Sub

    Private Sub btnUseNewData_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUseNewData.Click
        btnUseCurrentData.Checked = False
        btnUseNewData.Checked = True
        btnOK.Enabled = True
    End Sub
End Class
