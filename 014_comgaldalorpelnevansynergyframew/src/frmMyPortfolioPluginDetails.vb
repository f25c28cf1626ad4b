#Region "  Option Statements and Namespace Imports  "

Option Explicit On 
Option Strict On

Imports com.galdalor.pelnevan.synergy.pluginAPI
Imports com.galdalor.pelnevan.synergy.common

#End Region  '  Option Statements and Namespace Imports

Public Class frmMyPortfolioPluginDetails


#Region "  Class Data  "

    ''' <summary>
    ''' Holds the node most recently passed to setDetailsData. It is compared by reference there to
    ''' tell a new entry from a refresh, and the checkbox handler passes it back in to rebuild the
    ''' views.
    ''' </summary>
    Private mpData As MyPortfolioNode = Nothing

#End Region  '  Class Data


    Public Sub setDetailsData(ByVal mpNode As MyPortfolioNode)

        ' Clear the data from all the views

        tvSelections.Nodes.Clear()
        tvResults.Nodes.Clear()
        gridMetaData.Rows.Clear()
        ' The grid is set to two columns, field name and value, each time, because setGridView
        ' adds each row as a two-element string array.
        gridMetaData.ColumnCount = 2

        ' When the node is new, the hidden-data option and the selected tab go back to their
        ' defaults. If the box was checked, unchecking it raises CheckedChanged, which calls this
        ' method with the new node, since mpData is updated just before the box is unchecked.
        If Not mpNode Is mpData Then

            ' Different data - reset the class-level data

            mpData = mpNode
            chkDisplayHiddenData.Checked = False  ' this will automatically refresh the views
            tabControl.SelectTab(0)  ' selects the first tab

        End If

        If Not mpNode Is Nothing Then

            ' Only a root node fills the views. For any other node the views stay empty, but the
            ' node is still stored in mpData.
            If TypeOf mpNode Is MyPortfolioDataRootNode Then

                ' Top Level Node - show all the data

                Dim mpRootNode As MyPortfolioDataRootNode = CType(mpNode, MyPortfolioDataRootNode)
                setTreeView(tvSelections, mpRootNode.UserSelections)
                setTreeView(tvResults, mpRootNode.Results)
                setGridView(gridMetaData, mpRootNode.Specifications)

                ' Or evaluates both sides. The Contains check below keeps the tab from being added
                ' twice, and a re-added tab goes last in the tab order.
                If mpRootNode.Model Is Nothing Or Not modCommon.bDeveloperFlag Then

                    ' Only show the Model tab for certain users

                    tabControl.Controls.Remove(tabModel)

                Else

                    ' Show the Model tab

                    If Not tabControl.Controls.Contains(tabModel) _
                    Then tabControl.Controls.Add(tabModel)

                    Dim xmlContents As String = mpRootNode.Model.GetXml()
                    modXmlUtil.SetWebBrowserXML(wbXmlViewer, xmlContents)

                End If

            End If

        End If

        ' Set the detailData for later updating of the different user option settings

        mpData = mpNode

    End Sub

    '*----------------------------------------------------------------------
    '*  Helpers and Callbacks
    '*----------------------------------------------------------------------

    Private Sub setTreeView(ByVal tv As Syncfusion.Windows.Forms.Tools.TreeViewAdv, _
                            ByVal mpNode As MyPortfolioNode)

        ' BeginUpdate and EndUpdate are paired so that the clear and rebuild repaint once.
        tv.BeginUpdate()

        SynergyImages.setTreeViewImages(tv)

        tv.Nodes.Clear()

        If Not mpNode Is Nothing Then

            ' The checkbox state is passed to the factory, so toggling it changes which nodes are
            ' built.
            Dim onFlag As Boolean = chkDisplayHiddenData.Checked
            Dim tnaRange As Syncfusion.Windows.Forms.Tools.TreeNodeAdv = _
                MyPortfolioNodeFactory.Instance.createTreeNodeAdv(mpNode, Nothing, onFlag, True)

            ' In a single-line If, every statement after Then runs only when the factory returned
            ' a node. Nodes(0) is then the root just added.
            If Not tnaRange Is Nothing _
            Then tv.Nodes.Add(tnaRange) : tv.ExpandAll() : tv.SelectedNode = tv.Nodes(0) : tv.EnsureVisible(tv.SelectedNode)

        End If

        tv.EndUpdate()

    End Sub

    Private Sub setGridView(ByVal gv As DataGridView, ByVal mpNode As MyPortfolioNode)

        gv.Rows.Clear()

        ' Need to sort the rows, so we build a sorted list first and then place its rows in the grid

        Dim listMetaData As New ArrayList

        For Each mpChild As MyPortfolioNode In mpNode.Children

            ' Parse the label into their components (the name field and value field)

            Dim sLabel As String = mpChild.Label
            ' Each label must contain a colon. It is split at the first one, so "Time: 10:30"
            ' gives field "Time" and value "10:30".
            Dim iSplit As Integer = sLabel.IndexOf(":")
            Dim sField As String = sLabel.Substring(0, iSplit).Trim()
            Dim sValue As String = sLabel.Substring(iSplit + 1).Trim()

            ' Find the right position in the list of rows to insert the current row

            Dim iLocation As Integer = -1  ' assume the row will go at the end

            ' This is an insertion sort. A row goes before the first field that compares greater,
            ' so equal names keep their arrival order. With [Alpha, Gamma], "Beta" gets iLocation
            ' 1.
            For i As Integer = 0 To listMetaData.Count - 1

                Dim sCurrentField() As String = CType(listMetaData.Item(i), String())

                If sField.CompareTo(sCurrentField(0)) < 0 _
                Then iLocation = i : Exit For

            Next

            If iLocation >= 0 _
            Then listMetaData.Insert(iLocation, New String() {sField, sValue}) _
            Else listMetaData.Add(New String() {sField, sValue})

            ' Insert the row in the list - either at the end (if location = -1) or somewhere in the middle (location >= 0)

        Next

        ' Dump the listMetaData into the grid, in order

        For Each rowData() As String In listMetaData
            ' Column 0 receives the field name and column 1 the value.
            gv.Rows.Add(rowData)
        Next

    End Sub

    ''' <summary>
    ''' Rebuilds from the stored node. Because the node is unchanged, the tab selection and the
    ''' checkbox are left as they are.
    ''' </summary>
    Private Sub chkDisplayHiddenData_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDisplayHiddenData.CheckedChanged

        ' Reset the data to the current data source

        setDetailsData(mpData)

    End Sub

End Class
