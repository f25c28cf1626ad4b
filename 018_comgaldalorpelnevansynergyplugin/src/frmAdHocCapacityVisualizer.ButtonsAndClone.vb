Imports com.galdalor.pelnevan.synergy.pluginAPI
Imports com.galdalor.pelnevan.synergy.plugins.common
Imports com.galdalor.pelnevan.synergy.common
Imports Dundas.Charting.WinControl
Imports Dundas.Gauges.WinControl
Imports ICreate.Controls.Bars

Partial Public Class frmAdHocCapacityVisualizer
    Inherits com.galdalor.pelnevan.synergy.pluginAPI.SynergyForm

    ''' <summary>
    ''' Switching base unchecks one radio button and checks the other, so both CheckedChanged
    ''' handlers fire and Recalculate runs twice.
    ''' </summary>
    Private Sub rbBase2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbBase2.CheckedChanged
        Me.Recalculate()
    End Sub


    Private Sub rbBase10_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbBase10.CheckedChanged
        Me.Recalculate()

    End Sub

    Private Sub bbRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bbRefresh.Click
        Me.Recalculate()

    End Sub

    ''' <summary>
    ''' Fills the print form with the current text, the four charts' print documents and a copy of
    ''' the tree, then shows it modally. Each root node is copied by hand and its subtree by
    ''' IterateTreeNodesToPrint, because a TreeNode already in one TreeView can't be added to
    ''' another.
    ''' </summary>
    Private Sub bbPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bbPrint.Click
        n.tbNumbers.Text = StringToPrint
        n.ppvDiskAllocations.Document = Me.chartDriveAllocations.Printing.PrintDocument
        n.ppvCapacity.Document = Me.chartCapacity.Printing.PrintDocument
        n.ppvCapacityAllocations.Document = Me.chartCapacityAllocations.Printing.PrintDocument
        n.ppvEfficiency.Document = Me.chartNetUsableEfficiencyMarketing.Printing.PrintDocument

        n.TreeView1.Nodes.Clear()
        For Each mpnode As TreeNode In Me.tvAdHocCapacityVisualizer.Nodes
            Dim originalNode As New TreeNode(mpnode.Text)
            originalNode.Tag = mpnode.Tag
            originalNode.Text = mpnode.Text
            originalNode.Tag = mpnode.Tag
            originalNode.ImageIndex = mpnode.ImageIndex
            originalNode.SelectedImageIndex = mpnode.SelectedImageIndex

            n.TreeView1.Nodes.Add(originalNode)

            Me.IterateTreeNodesToPrint(mpnode, originalNode)
        Next
        ' Expanding the copy shows every level in the print view, whatever the on-screen tree's
        ' expand state.
        n.TreeView1.ExpandAll()

        n.ShowDialog()
    End Sub

    ''' <summary>
    ''' Depth-first copy: each child of originalNode gets a new node with the same text, tag and
    ''' image indexes under rootNode, then recursion copies that child's children under the new
    ''' node. Tags are shared by reference between the two trees. A root with children A and B,
    ''' where A has child C, yields the same shape: A, C, then B.
    ''' </summary>
    Private Sub IterateTreeNodesToPrint(ByVal originalNode As TreeNode, ByVal rootNode As TreeNode)
        ' Display each TreeNode.

        For Each mpnode As TreeNode In originalNode.Nodes
            Dim tnPrint As New TreeNode(mpnode.Text)
            tnPrint.Text = mpnode.Text
            tnPrint.Tag = mpnode.Tag
            tnPrint.ImageIndex = mpnode.ImageIndex
            tnPrint.SelectedImageIndex = mpnode.SelectedImageIndex

            ' The child is added through SelectedNode, so the print tree's selection ends on the
            ' last parent that received a node.
            n.TreeView1.SelectedNode = rootNode
            n.TreeView1.SelectedNode.Nodes.Add(tnPrint)

            Me.IterateTreeNodesToPrint(mpnode, tnPrint)
        Next

    End Sub

    ''' <summary>
    ''' Reads Nodes(0), so the tree must hold at least one node, as cloneFromData and load always
    ''' leave it.
    ''' </summary>
    Private Sub bbClone_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bbClone.Click
        cloneForm(Me.tvAdHocCapacityVisualizer.Nodes(0).Tag)
    End Sub

    ''' <summary>
    ''' Runs the refresh button's recalculation first, then hands the root data node to the plugin.
    ''' Nothing is copied when myPlugin is Nothing.
    ''' </summary>
    Private Sub bbCopyToMyPortfolio_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bbCopyToMyPortfolio.Click
        Me.bbRefresh_Click(Me.bbRefresh, Nothing)
        If myPlugin IsNot Nothing Then
            Dim aMyPortfolioNode As MyPortfolioDataRootNode = CType(Me.tvAdHocCapacityVisualizer.Nodes(0).Tag, MyPortfolioDataRootNode)
            myPlugin.copyDataToMyPortfolio(aMyPortfolioNode)
        End If
    End Sub

    Private Sub bbExpandAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bbExpandAll.Click
        Me.tvAdHocCapacityVisualizer.ExpandAll()
    End Sub

    Private Sub bbCollapseTree_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bbCollapseTree.Click
        Me.tvAdHocCapacityVisualizer.CollapseAll()

    End Sub

    ''' <summary>
    ''' Toggling BCV resets disks per shelf from vendor and platform, rebuilds the RAID type and
    ''' shelf-quantity lists, shows or hides the mirror controls, and then recalculates.
    ''' </summary>
    Private Sub cbEnableBCV_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbEnableBCV.CheckedChanged

        Select Case cbVendor.Text
            Case "EMC"
                Me.DrivesPerShelf = 15
            Case "GaldaLor"
                ' For the second vendor, three listed platforms give 12 disks per shelf, two give
                ' 20, and all others give 14. Vendors that match no case also get 14.
                Select Case cbPlatform.Text
                    Case "S550", "FAS2020", "FAS2020C"
                        Me.DrivesPerShelf = 12
                    Case "FAS2050", "FAS2050C"
                        Me.DrivesPerShelf = 20
                    Case Else
                        Me.DrivesPerShelf = 14
                End Select

            Case Else
                Me.DrivesPerShelf = 14
        End Select
        ' With 14 disks per shelf the label reads "@ 14 Disks".
        Me.lblQtyShelvesOfBlankDisks.Text = "@ " & Me.DrivesPerShelf & " Disks"
        Me.PopulateRaidTypes()
        Me.PopulateShelfQuantities()
        Me.AdjustRaidControls()
        Me.Recalculate()
    End Sub

    ''' <summary>
    ''' Shows the five mirror-related controls together only when IsMirroringSelected returns True,
    ''' so the subtotal gauge and its separator never appear without the mirror total.
    ''' </summary>
    Private Sub AdjustRaidControls()

        Dim bIsMirroringSelected As Boolean = Me.IsMirroringSelected()

        Me.lblTotalMirrorDrives.Visible = bIsMirroringSelected
        Me.gcTotalMirrorDrives.Visible = bIsMirroringSelected
        Me.lblSubTotalDrives.Visible = bIsMirroringSelected
        Me.gcSubTotalDrives.Visible = bIsMirroringSelected
        Me.pnlMirrorSeparator.Visible = bIsMirroringSelected

        ' The BCV explanation label is hidden for this one vendor value and shown for every other
        ' vendor.
        If cbVendor.Text = "GaldaLor" Then
            Me.lblEnableBCVLine1.Visible = False
        Else
            Me.lblEnableBCVLine1.Visible = True
        End If

    End Sub

    Private Sub bbExportXML_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bbExportToXML.Click
        ' The root data node is cast to MyPortfolioNode and passed with the dialog title text.
        PluginUtil.exportToXML(CType(tvAdHocCapacityVisualizer.Nodes(0).Tag, MyPortfolioNode), "Export Ad Hoc Capacity Visualization to XML")
    End Sub

    Private Declare Function DeleteGdiObject Lib "gdi32.dll" Alias "DeleteObject" (ByVal hObject As IntPtr) As Boolean

    ''' <summary>
    ''' Renders a window into a new Image. It makes a bitmap of the requested size compatible with
    ''' the screen DC, wraps it as an Image, and sends WM_PRINT to the window using the HDC of a
    ''' Graphics on that image, so the window paints into it. The screen DC is released before the
    ''' image is returned.
    ''' </summary>
    Private Function GetImage(handle As IntPtr, width As Integer, height As Integer) As Image
        Const PRF_FLAGS As Integer = 22
        Const WM_PRINT As Integer = 792

        ' prepare a bit surface to rasterize the handle into
        Dim hde As IntPtr = GetDC(IntPtr.Zero)
        Dim hbm As IntPtr = CreateCompatibleBitmap(hde, width, height)
        Dim img As Image = Image.FromHbitmap(hbm)
        DeleteGdiObject(hbm)
        Dim g As Graphics = Graphics.FromImage(img)

        'this is your rasterized bit surface
        Dim hdc As IntPtr = g.GetHdc()
        ' SendMessage waits until the window has handled the message, so painting is finished
        ' before ReleaseHdc.
        SendMessage(handle, WM_PRINT, hdc, PRF_FLAGS)
        g.ReleaseHdc(hdc)
        g.Dispose()

        ReleaseDC(IntPtr.Zero, hde)
        Return img
    End Function


    ''' <summary>
    ''' Captures the whole tree as one image, not only the scrolled part. It adds up the heights of
    ''' all visible nodes and takes the widest right edge. It then resizes the tree to that size
    ''' plus its non-client extra (dx, dy), removes border, dock and selection, captures it, and
    ''' restores every saved property. Example: 10 visible nodes 16 pixels high and dy of 4 give a
    ''' capture height of 164.
    ''' </summary>
    Public Function GetTreeImage(ByVal tree As TreeView) As Image
        Dim dx As Integer = tree.Width - tree.ClientSize.Width
        Dim dy As Integer = tree.Height - tree.ClientSize.Height
        ' Scrolling the first node into view makes node Bounds start at the top of the client
        ' area.
        tree.Nodes(0).EnsureVisible()

        Dim rollthis As Integer = tree.Nodes(0).Bounds.Height
        Dim h As Integer = rollthis
        Dim current As TreeNode = tree.Nodes(0).NextVisibleNode
        Dim w As Integer = tree.Nodes(0).Bounds.Right
        ' Only nodes reachable by NextVisibleNode count, so children of collapsed nodes are
        ' neither measured nor captured.
        While current IsNot Nothing
            rollthis += current.Bounds.Height
            If current.Bounds.Right > w Then
                w = current.Bounds.Right
            End If
            current = current.NextVisibleNode
        End While

        Dim image As Image

        Dim th, tw As Integer
        Dim bstyle As BorderStyle
        Dim selectedNode As TreeNode
        Dim scrollable As Boolean
        Dim dck As DockStyle

        th = tree.Height
        tw = tree.Width
        bstyle = tree.BorderStyle
        scrollable = tree.Scrollable
        selectedNode = tree.SelectedNode
        ' Clearing the selection keeps the highlight out of the captured image.
        tree.SelectedNode = Nothing
        dck = tree.Dock
        tree.Height = rollthis + dy
        tree.Width = w + dx
        tree.BorderStyle = BorderStyle.None
        ' A docked control's size is set by its parent, so undocking is needed for the new Height
        ' and Width to take effect during capture.
        tree.Dock = DockStyle.None

        image = Me.GetImage(tree.Handle, tree.Width, tree.Height)


        tree.BorderStyle = bstyle
        tree.Width = tw
        tree.Height = th
        tree.Dock = dck
        tree.Scrollable = scrollable
        tree.SelectedNode = selectedNode
        ' Processes pending messages so the tree repaints at its restored size before the image is
        ' returned.
        Application.DoEvents()
        Return image

    End Function

    Private Sub bbCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bbCancel.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Sets the combo's Text and checks that it took, comparing trimmed, lower-cased text: a Value
    ''' of "Abc " matches a Text of "abc". If the combo ends up with other text, a warning names the
    ''' field, the wanted value and the text it stayed at, and execution continues.
    ''' </summary>
    Protected Sub SetAndAssert(ByRef comboBox As ComboBox, Value As String, Title As String)
        comboBox.Text = Value
        If comboBox.Text.Trim.ToLower <> Value.Trim.ToLower Then
            MsgBox(String.Format("Couldn't restore {0} value {1}: stuck at {2}", Title, Value, comboBox.Text), MsgBoxStyle.Exclamation, "Problem restoring from My Portfolio")
        End If
    End Sub

    ''' <summary>
    ''' Runs only for a non-null source whose NodeType equals the plugin ID. It rebuilds the tree as
    ''' one empty root tagged with the source, then restores base, vendor, OS, platform, drive type,
    ''' shelves, RAID type, snapshot reserve, BCV, hot spares and drives per group in that order. A
    ''' key that is absent leaves its control unchanged.
    ''' </summary>
    Protected Overrides Sub cloneFromData(mpSource As MyPortfolioDataRootNode)
        If mpSource IsNot Nothing AndAlso mpSource.NodeType = myPlugin.getPluginId Then
            Me.bDisableUpdateSpecs = True
            Me.tvAdHocCapacityVisualizer.Nodes.Clear()
            Me.tvAdHocCapacityVisualizer.Nodes.Add(New TreeNode)
            Me.tvAdHocCapacityVisualizer.Nodes(0).Tag = mpSource

            Dim uiState As String

            Dim mpnode As MyPortfolioNode = Nothing
            Dim oldFormatValue As String = Nothing
            uiState = mpSource.UserSelections.GetChildNodeData("nodeComputationalBase", False)
            If uiState IsNot Nothing Then
                Select Case uiState
                    ' Only "1024" or "Base2" select base 2; any other stored value selects base
                    ' 10.
                    Case "1024", "Base2"
                        Me.rbBase2.Checked = True
                        Me.rbBase2.Refresh()
                    Case Else
                        Me.rbBase10.Checked = True
                        Me.rbBase10.Refresh()
                End Select
            End If

            uiState = mpSource.UserSelections.GetChildNodeData("nodeVendor", False)
            If uiState IsNot Nothing Then
                ' Keeps the vendor text so that a RAID type entry whose text equals it can be
                ' recognised below and read from its label instead.
                oldFormatValue = uiState
                SetAndAssert(Me.cbVendor, uiState, "Vendor")
                Me.cbVendor.Refresh()
            End If

            uiState = mpSource.UserSelections.GetChildNodeData("nodeOS", False)
            If uiState IsNot Nothing Then
                If uiState = "DOT X.X.X" Then
                    uiState = "DOT 7.3"
                End If
                SetAndAssert(Me.cbOperatingSystem, uiState, "Operating System")
                Me.cbOperatingSystem.Refresh()
            End If

            uiState = mpSource.UserSelections.GetChildNodeData("nodePlatform", False)
            If uiState IsNot Nothing Then
                SetAndAssert(Me.cbPlatform, uiState, "Platform")
                Me.cbPlatform.Refresh()
            End If

            uiState = mpSource.UserSelections.GetChildNodeData("nodeDriveType", False)
            ' Drive type text loses the space before GB, so "300 GB" is restored as "300GB".
            If uiState IsNot Nothing AndAlso uiState.Contains(" GB") Then
                uiState = uiState.Replace(" GB", "GB")
            End If
            If uiState IsNot Nothing Then
                SetAndAssert(Me.cbDriveType, uiState, "Drive Type")
                Me.cbDriveType.Refresh()
                Me.cbRAIDType.Refresh()
            End If

            uiState = mpSource.UserSelections.GetChildNodeData("nodeQtyShelves", False)
            If uiState IsNot Nothing Then
                SetAndAssert(Me.cbQtyShelves, uiState, "Shelf Quantity")
                Me.cbQtyShelves.Refresh()
            End If


            ' The whole node is fetched, not only its text, because getLabelValue may need its
            ' Label.
            mpnode = mpSource.UserSelections.FindChildNodeByType("nodeRAIDType", False)
            uiState = If(mpnode IsNot Nothing, mpnode.TextData, Nothing)
            If uiState IsNot Nothing Then
                ' When the stored RAID text equals the vendor text, the value comes from the
                ' label: "RAID Type: Abc" gives "Abc".
                If uiState = oldFormatValue Then
                    uiState = getLabelValue(mpnode)
                End If
                SetAndAssert(Me.cbRAIDType, uiState, "RAID Type")
                Me.cbRAIDType.Refresh()
            End If

            uiState = mpSource.UserSelections.GetChildNodeData("nodePctSnapShotReserve", False)
            If uiState IsNot Nothing Then
                Dim dValue As Double = 0
                ' Unparsable text is skipped without a message. Setting the up-down's Value raises
                ' its ValueChanged handler, which writes the knob again and calls Recalculate
                ' while bDisableUpdateSpecs is still True. A value outside the up-down's Minimum
                ' to Maximum range throws.
                If Double.TryParse(uiState, dValue) Then
                    Me.gcKnobPctSnapShotReserve.CircularGauges("Default").Knobs("Default").Value = dValue
                    Me.gcKnobPctSnapShotReserve.Refresh()
                    Me.nUpDnPctSnapShotReserve.Value = CType(dValue, Decimal)
                    Me.nUpDnPctSnapShotReserve.Refresh()
                End If
            End If

            uiState = mpSource.UserSelections.GetChildNodeData("nodeEnableBCV", False)
            If uiState IsNot Nothing Then
                Dim bValue As Boolean = False
                If Boolean.TryParse(uiState, bValue) Then
                    ' If this changes the check state, cbEnableBCV_CheckedChanged runs and
                    ' rebuilds the RAID type and shelf lists after they were restored above.
                    Me.cbEnableBCV.Checked = bValue
                End If
            End If

            uiState = mpSource.UserSelections.GetChildNodeData("nodeHotSpares", False)
            If uiState IsNot Nothing Then
                Dim dValue As Double = 0
                If Double.TryParse(uiState, dValue) Then
                    Me.gcLinearHotSpares.LinearGauges("Default").Pointers("Default").Value = dValue
                    Me.nUpDnHotSpares.Value = CType(dValue, Decimal)
                    ' Hot spares are written to the pointer, the up-down and the total indicator,
                    ' the same three targets its ValueChanged handler keeps in step.
                    Me.gcTotalHotSpares.NumericIndicators("Indicator1").Value = dValue
                End If
            End If

            uiState = mpSource.UserSelections.GetChildNodeData("nodeDrivesPerRAIDGroup", False)
            If uiState IsNot Nothing Then
                Dim dValue As Double = 0
                If Double.TryParse(uiState, dValue) Then
                    Me.nUpDnDrivesPerRAIDGroup.Value = CType(dValue, Decimal)
                    Me.nUpDnDrivesPerRAIDGroup.Refresh()
                    Me.gcLinearDrivesPerRAIDGroup.LinearGauges("Default").Pointers("Default").Value = dValue
                    Me.gcLinearDrivesPerRAIDGroup.Refresh()
                End If
            End If
            ' The flag is cleared before the final Recalculate so that call runs with updates
            ' enabled.
            Me.bDisableUpdateSpecs = False

            Me.Recalculate()
        End If
    End Sub

    Private Sub bbResetToOriginalValues_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bbResetToOriginalValues.Click
        Me.cloneFromData(Me.mpOriginalData)
    End Sub


    ''' <summary>
    ''' Turns redraw off, then sets the three columns to 100 and the table to 300 so the base layout
    ''' starts from fixed sizes. Column widths are then taken from the group box. Example: a width
    ''' view of 980 gives 30% = 294. With limits of 150 and 250 that becomes 250, and the third
    ''' column gets Max(250, 980 - 500) = 480.
    ''' </summary>
    Protected Overrides Sub OnLayout(levent As System.Windows.Forms.LayoutEventArgs)
        Const WM_SETREDRAW As Integer = 11
        If Environment.OSVersion.Platform = PlatformID.Win32NT Then SendMessage(Me.Handle, WM_SETREDRAW, New IntPtr(0), 0)

        Const MinColumnWidth As Integer = 100
        Const InitialTableWidth As Integer = 300
        layoutOperationalConfig.ColumnStyles(0).Width = MinColumnWidth
        layoutOperationalConfig.ColumnStyles(1).Width = MinColumnWidth
        layoutOperationalConfig.ColumnStyles(2).Width = MinColumnWidth
        layoutOperationalConfig.Width = InitialTableWidth

        MyBase.OnLayout(levent)

        ' now do some sizing
        Dim minWidthOther As Integer = Me.gbHotSpares.MinimumSize.Width
        ' The upper limit is the up-down's maximum width plus the gap between the hot-spares
        ' group's and the up-down's minimum widths.
        Dim maxWidthPct As Integer = Me.nUpDnHotSpares.MaximumSize.Width + (minWidthOther - Me.nUpDnHotSpares.MinimumSize.Width)
        ' size for the groups
        Dim widthView As Integer = Me.gbOperationalConfigurationSelections.Width - 2 * layoutOperationalConfig.Left
        Dim colWidth As Integer = CInt(Math.Min(maxWidthPct, Math.Max(minWidthOther, widthView * 3 / 10)))

        layoutOperationalConfig.ColumnStyles(0).Width = colWidth
        layoutOperationalConfig.ColumnStyles(1).Width = colWidth
        layoutOperationalConfig.ColumnStyles(2).Width = Math.Max(colWidth, widthView - 2 * colWidth)
        layoutOperationalConfig.Width = widthView

        ' make sure the knob gauge gets repainted
        gcKnobPctSnapShotReserve.Invalidate(True)

        ' Redraw is turned back on, and the whole form is invalidated because nothing was painted
        ' while it was off.
        If Environment.OSVersion.Platform = PlatformID.Win32NT Then SendMessage(Me.Handle, WM_SETREDRAW, New IntPtr(1), 0)
        Me.Invalidate(True)
    End Sub

    ''' <summary>
    ''' Sets the tree images and recalculates before copying the root data node. Reset therefore
    ''' returns to the state as it stood after this first recalculation. The tree must already hold
    ''' a root node here.
    ''' </summary>
    Private Sub frmAdHocCapacityVisualizer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        tvAdHocCapacityVisualizer.ImageList = SynergyImages.myPortfolioImages
        Me.Recalculate()

        'clone the original data
        Dim mpOrigData As MyPortfolioDataRootNode = CType(tvAdHocCapacityVisualizer.Nodes(0).Tag, MyPortfolioDataRootNode)
        Me.mpOriginalData = CType(MyPortfolioNodeFactory.Instance.cloneNode(mpOrigData), MyPortfolioDataRootNode)
    End Sub

    ''' <summary>
    ''' Returns the label text after the first colon with leading spaces removed. "RAID Type:  Abc"
    ''' gives "Abc". The result is empty when the node or label is missing, when there is no colon,
    ''' or when the colon is the last character.
    ''' </summary>
    Private Function getLabelValue(mpNode As MyPortfolioNode) As String
        Dim s As String = String.Empty
        If mpNode IsNot Nothing AndAlso mpNode.Label IsNot Nothing Then
            Dim r As Object = mpNode.Label.IndexOf(":")
            If r >= 0 And r + 1 < mpNode.Label.Length Then
                s = mpNode.Label.Substring(r + 1).TrimStart
            End If
        End If
        Return s
    End Function

    ''' <summary>
    ''' Selecting the contents on entry means typed digits replace the old value.
    ''' </summary>
    Private Sub nUpDnPctSnapShotReserve_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles nUpDnPctSnapShotReserve.Enter
        Me.NumericUpDownContentsSelect(Me.nUpDnPctSnapShotReserve)
    End Sub

    Private Sub nUpDnPctSnapShotReserve_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nUpDnPctSnapShotReserve.ValueChanged
        Me.gcKnobPctSnapShotReserve.CircularGauges("Default").Knobs("Default").Value = CType(nUpDnPctSnapShotReserve.Value, Double)
        ' Repaints the form so the knob change is shown before the recalculation.
        Me.Refresh()
        Me.Recalculate()

    End Sub

    Private Sub nUpDnHotSpares_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles nUpDnHotSpares.Enter
        Me.NumericUpDownContentsSelect(Me.nUpDnHotSpares)
    End Sub

    Private Sub nUpDnHotSpares_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nUpDnHotSpares.ValueChanged
        Me.gcLinearHotSpares.LinearGauges("Default").Pointers("Default").Value = CType(nUpDnHotSpares.Value, Double)
        ' The hot-spares value drives both the linear pointer and the total indicator.
        Me.gcTotalHotSpares.NumericIndicators("Indicator1").Value = CType(nUpDnHotSpares.Value, Double)
        Me.Refresh()
        Me.Recalculate()
    End Sub

    Private Sub nUpDnDrivesPerRAIDGroup_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles nUpDnDrivesPerRAIDGroup.Enter
        Me.NumericUpDownContentsSelect(Me.nUpDnDrivesPerRAIDGroup)
    End Sub

    Private Sub nUpDnDrivesPerRAIDGroup_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nUpDnDrivesPerRAIDGroup.ValueChanged
        Me.gcLinearDrivesPerRAIDGroup.LinearGauges("Default").Pointers("Default").Value = CType(nUpDnDrivesPerRAIDGroup.Value, Double)
        Me.Refresh()
        Me.Recalculate()
    End Sub

    Private Sub tcSnapshotMirroring_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcSnapshotMirroring.SelectedIndexChanged
        ' Any tab other than the enabled one is switched back and a message names it. Setting
        ' SelectedIndex back raises this handler again, but then the index matches and no second
        ' message appears.
        If Me.tcSnapshotMirroring.SelectedIndex <> Me.intSnapshotMirroringEnabledTabNdx Then
            Dim rebuff As String = Me.tcSnapshotMirroring.TabPages(Me.tcSnapshotMirroring.SelectedIndex).Text
            rebuff = "The " & rebuff & " tab is not valid when the vendor is " & Me.cbVendor.Text
            Me.tcSnapshotMirroring.SelectedIndex = Me.intSnapshotMirroringEnabledTabNdx
            MsgBox(rebuff, MsgBoxStyle.OkOnly, "Tab is disabled")
        End If
    End Sub

    ''' <summary>
    ''' Accepts 0 to 100 through the number dialog. Writing the up-down raises its ValueChanged
    ''' handler, which moves the knob and recalculates.
    ''' </summary>
    Private Sub clPctSnapshotReserve_Click(sender As System.Object, e As System.EventArgs) Handles clPctSnapshotReserve.Click

        Const minNum As Integer = 0
        Const maxNum As Integer = 100
        Dim frm As New commonForms.frmEnterNumber(minNum, maxNum)
        frm.ShowDialog()
        If frm.getValue() <> Nothing Then
            nUpDnPctSnapShotReserve.Value = CDec(frm.getValue())
        End If
        frm.Close()
        frm.Dispose()
    End Sub

    Private Sub clHotSpares_Click(sender As System.Object, e As System.EventArgs) Handles clHotSpares.Click

        ' The dialog's range comes from the hot-spares gauge scale. Setting the up-down raises its
        ' handler, which updates the total indicator and recalculates.
        Dim frm As New commonForms.frmEnterNumber(CInt(gcLinearHotSpares.LinearGauges("Default").Scales("Default").Minimum), CInt(gcLinearHotSpares.LinearGauges("Default").Scales("Default").Maximum))
        frm.ShowDialog()
        If frm.getValue() <> Nothing Then
            Dim aValue As Integer = CType(frm.getValue(), Integer)
            gcLinearHotSpares.LinearGauges("Default").Pointers("Default").Value = aValue
            nUpDnHotSpares.Value = aValue
        End If
        frm.Close()
        frm.Dispose()

    End Sub

    Private Sub clDrivesPerRAIDGroup_Click(sender As System.Object, e As System.EventArgs) Handles clDrivesPerRAIDGroup.Click
        ' The dialog's range comes from the drives-per-group gauge scale. Setting the up-down
        ' raises its handler, which moves the pointer and recalculates before the pointer is set
        ' again here.
        Dim frm As New commonForms.frmEnterNumber(CInt(gcLinearDrivesPerRAIDGroup.LinearGauges("Default").Scales("Default").Minimum), CInt(gcLinearDrivesPerRAIDGroup.LinearGauges("Default").Scales("Default").Maximum))
        frm.ShowDialog()
        If frm.getValue() <> Nothing Then
            Dim aValue As Integer = CType(frm.getValue(), Integer)
            nUpDnDrivesPerRAIDGroup.Value = aValue
            gcLinearDrivesPerRAIDGroup.LinearGauges("Default").Pointers("Default").Value = aValue
            Me.Refresh()
        End If
        frm.Close()
        frm.Dispose()
    End Sub


End Class
