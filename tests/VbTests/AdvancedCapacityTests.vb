' Drives the advanced capacity form end to end and checks the tree view it builds. Each dialog's
' steps are set up before the click or menu item that opens it, and values read inside a dialog
' are kept in locals and asserted after it has closed. Right-clicks are simulated by calling the
' form's private MouseDown handler at a point inside a node's bounds. Hot-spare counts before and
' after the aggregate, and after its deletion, show disks leaving the pool and coming back.
Imports com.galdalor.pelnevan.synergy.plugins.advancedCapacityVisualizer

' 020: a platform, a Fibre Channel disk pool, a RAID-DP aggregate built from it, a FlexVol in it and a LUN in the FlexVol, through the form's dialogs and menus.
Public Class AdvancedCapacityTests

    ''' <summary>
    ''' Flattens the tree depth first, each node's text followed by the texts of all its
    ''' descendants, so an assertion can find a label at any depth; an empty collection gives an
    ''' empty list.
    ''' </summary>
    Private Shared Function Texts(nodes As TreeNodeCollection) As List(Of String)
        Dim all As New List(Of String)
        For Each n As TreeNode In nodes
            all.Add(n.Text)
            all.AddRange(Texts(n.Nodes))
        Next
        Return all
    End Function

    <Fact>
    Public Sub AggregateTakesDisksFromThePoolAndDeletingReturnsThem()
        Using f As New frmAdvancedCapacityVisualizer(New AdvancedCapacityVisualizerPlugin(), Nothing)
            f.Show()
            ' The hardware dialog is saved with whatever it opens on; its steps are registered
            ' before the click on clAddPlatform that shows it.
            WhenShown(Of com.galdalor.pelnevan.synergy.commonForms.frmAddHardware)(Sub(d) Click(C(d, "bbSave")))
            Click(C(f, "clAddPlatform"))
            WhenShown(Of frmAddDisk)(Sub(d)
                                         ' 14 disks go into the Fibre Channel pool, and the next
                                         ' assertion finds all 14 as hot spares because no
                                         ' aggregate has taken any yet.
                                         CType(C(d, "gcDiskQuantity"), Dundas.Gauges.WinControl.GaugeContainer).NumericIndicators("Indicator1").Value = 14
                                         Click(C(d, "bbSave"))
                                     End Sub)
            Click(C(f, "clAddFibreChannel"))
            Dim tv As TreeView = C(f, "tvAdvancedCapacityVisualizer")
            Assert.Contains("Hot Spares: 14", Texts(tv.Nodes))

            ' RAID-DP is the RAID type chosen at first: one group of 10 disks has two parity disks.
            Dim parity As Double
            ' Values are captured inside the dialog's handler and asserted only after the click
            ' that opens the dialog has returned.
            Dim okEnabled As Boolean
            WhenShown(Of frmAddContainerWithDisk)(Sub(d)
                                                      ' The first pool in the list is picked and 10 of its
                                                      ' disks are asked for; clAllocate has to run before
                                                      ' the parity gauge is read.
                                                      CType(C(d, "lbAvailableDisk"), ListBox).SelectedIndex = 0
                                                      CType(C(d, "gcDiskQuantity"), Dundas.Gauges.WinControl.GaugeContainer).NumericIndicators("Indicator1").Value = 10
                                                      Click(C(d, "clAllocate"))
                                                      parity = CType(C(d, "gcTotalParityDrives"), Dundas.Gauges.WinControl.GaugeContainer).NumericIndicators("Indicator1").Value
                                                      CType(C(d, "tbContainerName"), TextBox).Text = "aggr1"
                                                      ' OK's state is read after the name is typed and
                                                      ' before the click that ends the dialog.
                                                      okEnabled = CType(C(d, "btOK"), Button).Enabled
                                                      Click(C(d, "btOK"))
                                                  End Sub)
            Click(C(f, "clAddAggregate"))
            Dim all = Texts(tv.Nodes)
            Assert.Contains("aggr1", all)
            ' 14 pool disks minus the 10 allocated to aggr1 leaves 4 hot spares.
            Assert.Contains("Hot Spares: 4", all)
            Assert.Equal(2.0, parity)
            Assert.True(okEnabled)                               ' the name typed after allocating enables OK
            Assert.Contains("RAID: RAID-DP", all)

            ' Right-click on the aggregate opens its menu; its Add FlexVol puts a FlexVol (no disks) under it.
            tv.Nodes.Find("aggr1", True)(0).EnsureVisible()
            ' Bounds are in the tree view's client coordinates; EnsureVisible scrolls the node
            ' into view first, and a point 2 pixels inside the label's corner hits aggr1.
            Dim b As Rectangle = tv.Nodes.Find("aggr1", True)(0).Bounds
            ' A right-button MouseDown is passed to the private handler directly, in place of a
            ' real mouse click on the node.
            CallPrivate(f, "tvAdvancedCapacityVisualizer_MouseDown", tv, New MouseEventArgs(MouseButtons.Right, 1, b.X + 2, b.Y + 2, 0))
            Assert.True(CType(C(f, "mnuSpecificAggregate"), ContextMenuStrip).Visible)
            WhenShown(Of frmAddContainer)(Sub(d)
                                              CType(C(d, "tbContainerName"), TextBox).Text = "flex1"
                                              ' Index 0 takes the first parent the combo box
                                              ' offers; the assertion on aggr1's last child
                                              ' confirms that was the aggregate.
                                              CType(C(d, "cbParentContainer"), ComboBox).SelectedIndex = 0
                                              Click(C(d, "btOK"))
                                          End Sub)
            CType(C(f, "mnuSpecificAggregateFlexibleProvisioningAddFlexVol"), ToolStripMenuItem).PerformClick()
            Assert.Equal("flex1", tv.Nodes.Find("aggr1", True)(0).LastNode.Text)

            ' The FlexVol's menu: LUN Provisioning opens a submenu whose Add LUN puts a LUN under the FlexVol.
            tv.Nodes.Find("flex1", True)(0).EnsureVisible()
            b = tv.Nodes.Find("flex1", True)(0).Bounds
            CallPrivate(f, "tvAdvancedCapacityVisualizer_MouseDown", tv, New MouseEventArgs(MouseButtons.Right, 1, b.X + 2, b.Y + 2, 0))
            ' The submenu is dropped down first because a ToolStripItem reports Visible as True
            ' only while its owner is displayed.
            CType(C(f, "mnuSpecificFlexVolLUNProvisioning"), ToolStripMenuItem).ShowDropDown()
            Dim addLUN As ToolStripMenuItem = C(f, "mnuSpecificFlexVolLUNProvisioningAddLUN")
            Assert.True(addLUN.Visible)
            WhenShown(Of frmAddContainer)(Sub(d)
                                              CType(C(d, "tbContainerName"), TextBox).Text = "lun1"
                                              CType(C(d, "cbParentContainer"), ComboBox).SelectedIndex = 0
                                              Click(C(d, "btOK"))
                                          End Sub)
            addLUN.PerformClick()
            Assert.Equal("lun1", tv.Nodes.Find("flex1", True)(0).LastNode.Text)

            ' Selecting aggr1 makes it the node the private DeleteContainer acts on.
            tv.SelectedNode = tv.Nodes.Find("aggr1", True)(0)
            CallPrivate(f, "DeleteContainer")
            Assert.DoesNotContain("aggr1", Texts(tv.Nodes))
            ' The 4 remaining spares plus the 10 returned by the deleted aggregate give 14 again.
            Assert.Contains("Hot Spares: 14", Texts(tv.Nodes))
        End Using
    End Sub
End Class
