' Handlers for the workbench's platform and container commands. Each handler fills a commonForms
' dialog from the form's acDataModel, applies the accepted result to that model and then calls
' RefreshAllTabs to rebuild the whole view. Drive accounting runs through pool index 0, 1 and 2,
' paired with the FC, SAS and SATA lists. A drive entry is matched to its pool entry by XML node
' reference. Adding a container with disks moves counts out of the pool's unallocated figure, and
' deleting a container hands them back for its whole subtree.
Imports System.Xml
Imports com.galdalor.pelnevan.synergy.common
Imports com.galdalor.pelnevan.synergy.commonForms

Partial Public Class frmAdvancedCapacityVisualizer

    ''' <summary>
    ''' Indexed by the ContainerType value, so this order must follow the enum's numbering; for
    ''' example, a value of 2 reads "FlexVol".
    ''' </summary>
    Private Shared ReadOnly ContainerTypeNames() As String = {"Traditional Vol", "Aggregate", "FlexVol", "LUN", "MetaLUN"}

    Private Sub bbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbClose.Click
        Me.Close()
    End Sub

    Private Sub bbCollapseTree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbCollapseTree.Click
        tvAdvancedCapacityVisualizer.CollapseAll()
    End Sub

    Private Sub bbExpandAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbExpandAll.Click
        tvAdvancedCapacityVisualizer.ExpandAll()
    End Sub

    ''' <summary>
    ''' Picks the platform (vendor, OS, platform) in commonForms' frmAddHardware; converting keeps the
    ''' drive pools and containers, adding a new platform starts an empty workbench.
    ''' </summary>
    Private Sub AddConvertPlatform(ByVal bConvert As Boolean)
        Dim frm As New frmAddHardware(acDataModel.xmlVendor, acDataModel.xmlOS, acDataModel.xmlPlatform)
        ' Cancel, or OK with no platform chosen, leaves the model and view unchanged.
        If frm.ShowDialog() = DialogResult.OK AndAlso frm.getPlatform() IsNot Nothing Then
            If Not bConvert Then acDataModel = New AdvancedCapacityData()
            acDataModel.xmlVendor = frm.getVendor()
            acDataModel.xmlOS = frm.getOperatingSystem()
            acDataModel.xmlPlatform = frm.getPlatform()
            RefreshAllTabs(acDataModel)
        End If
        ' Dispose runs whether or not the dialog was accepted, after its selections have been
        ' read.
        frm.Dispose()
    End Sub

    Private Sub DeletePlatform()
        ' The whole model is replaced, so drives and containers go too, and the refresh then shows
        ' only the root node.
        acDataModel = New AdvancedCapacityData()
        RefreshAllTabs(acDataModel)
    End Sub

    ''' <summary>
    ''' Offers the pools' unallocated drives in frmAddContainerWithDisk; the drives the user allocates
    ''' (split there into data, parity and dual parity) leave the pools' hot spares for the new container.
    ''' </summary>
    Private Sub AddContainerWithDisks(ByVal nType As ContainerType)
        Dim frm As New frmAddContainerWithDisk()
        frm.lblModeFilter.Text = "Add"
        frm.lblContainerTypeFilter.Text = ContainerTypeNames(nType)
        frm.lblCurrentPlatformFilter.Text = modXmlUtil.Get_Child_Element_Text(acDataModel.xmlPlatform, "text", False)
        PopulateParentContainerComboBox(frm.cbParentContainer, nType)
        ' Each pool drive with free units is offered as a new DriveInfo whose total and
        ' unallocated both equal that free count, e.g. 10 drives with 3 unallocated are offered as
        ' 3. The shared XML node reference is what the loop below matches on.
        For Each arrPool As ArrayList In acDataModel.arrAllDriveLists
            For Each diPool As DriveInfo In arrPool
                If diPool.dtTotals.nUnallocated > 0 Then
                    Dim diFree As New DriveInfo(True)
                    diFree.xmlDrive = diPool.xmlDrive
                    diFree.dtTotals.nTotal = diPool.dtTotals.nUnallocated
                    diFree.dtTotals.nUnallocated = diPool.dtTotals.nUnallocated
                    frm.lbAvailableDisk.Items.Add(diFree)
                End If
            Next
        Next
        ' A container is created only when at least one drive was moved to the allocated list.
        If frm.ShowDialog() = DialogResult.OK AndAlso frm.lbAllocatedDisk.Items.Count > 0 Then
            Dim pc As New ProvisioningContainer()
            pc.nType = nType
            pc.strName = frm.tbContainerName.Text
            ' Any RAID text other than "RAID-DP" gives RAID_4.
            pc.nRAID = If(frm.cbRAIDType.Text = "RAID-DP", RAIDType.RAID_DP, RAIDType.RAID_4)
            Dim arrContents As New List(Of String)
            For Each diUsed As DriveInfo In frm.lbAllocatedDisk.Items
                For Each nPool As Integer In {0, 1, 2}
                    For Each diPool As DriveInfo In acDataModel.arrAllDriveLists(nPool)
                        If diPool.xmlDrive Is diUsed.xmlDrive Then
                            ' Reverses the offer: for example, an allocated item with nTotal 3,
                            ' nData 2 and nParity 1 lowers the pool's unallocated count by 3 and
                            ' raises data by 2 and parity by 1.
                            diPool.dtTotals.nUnallocated -= diUsed.dtTotals.nTotal
                            diPool.dtTotals.nData += diUsed.dtTotals.nData
                            diPool.dtTotals.nParity += diUsed.dtTotals.nParity
                            diPool.dtTotals.nDualParity += diUsed.dtTotals.nDualParity
                            ' The same index picks the container's list, so pool 0 drives land in
                            ' arrFCDrives.
                            Dim arrTo As ArrayList = {pc.arrFCDrives, pc.arrSASDrives, pc.arrSATADrives}(nPool)
                            arrTo.Add(diUsed)
                            Dim strKind As String = {"Fibre Channel", "SAS", "SATA"}(nPool)
                            If Not arrContents.Contains(strKind) Then arrContents.Add(strKind)
                        End If
                    Next
                Next
            Next
            ' Each interface name is listed once, in the order it was first met, e.g. "Fibre
            ' Channel, SAS".
            pc.strContents = String.Join(", ", arrContents)
            AddContainer(pc, frm.cbParentContainer.SelectedItem)
        End If
        frm.Dispose()
    End Sub

    Private Sub AddContainerWithoutDisks(ByVal nType As ContainerType)
        Dim frm As New frmAddContainer()
        frm.lblModeFilter.Text = "Add"
        frm.lblContainerTypeFilter.Text = ContainerTypeNames(nType)
        frm.lblCurrentPlatformFilter.Text = modXmlUtil.Get_Child_Element_Text(acDataModel.xmlPlatform, "text", False)
        PopulateParentContainerComboBox(frm.cbParentContainer, nType)
        If frm.ShowDialog() = DialogResult.OK Then
            Dim pc As New ProvisioningContainer()
            pc.nType = nType
            pc.strName = frm.tbContainerName.Text
            AddContainer(pc, frm.cbParentContainer.SelectedItem)
        End If
        frm.Dispose()
    End Sub

    ''' <summary>Puts the container under the parent picked in the dialog, else in its own list.</summary>
    Private Sub AddContainer(ByVal pc As ProvisioningContainer, ByVal oParent As Object)
        ' A picked combo item carries its container in Data. No selection, or any other object,
        ' sends the new container to a top-level list.
        If TypeOf oParent Is ComboBoxDataItem Then
            DirectCast(DirectCast(oParent, ComboBoxDataItem).Data, ProvisioningContainer).arrChildren.Add(pc)
        Else
            Select Case pc.nType
                Case ContainerType.TraditionalVol
                    acDataModel.arrTradVols.Add(pc)
                Case ContainerType.Aggregate
                    acDataModel.arrAggregates.Add(pc)
                Case ContainerType.MetaLUN
                    acDataModel.arrMetaLUNs.Add(pc)
                ' Case Else also catches a FlexVol added without a parent, which lands in arrLUNs.
                Case Else
                    acDataModel.arrLUNs.Add(pc)
            End Select
        End If
        RefreshAllTabs(acDataModel)
    End Sub

    ''' <summary>
    ''' Removes the container selected in the tree with its children; their drives go back to the
    ''' pools' hot spares.
    ''' </summary>
    Private Sub DeleteContainer()
        Dim tn As TreeNode = tvAdvancedCapacityVisualizer.SelectedNode
        ' Only container nodes qualify, because the root's Tag holds the model and the platform
        ' node's Tag holds XML.
        If tn Is Nothing OrElse Not TypeOf tn.Tag Is ProvisioningContainer Then Exit Sub
        Dim pc As ProvisioningContainer = DirectCast(tn.Tag, ProvisioningContainer)
        ' Drives are released for the container and every descendant before it is unlinked.
        ReleaseDrives(pc)
        ' The container may sit at the top level or nested, so all four lists are searched.
        For Each arr As ArrayList In {acDataModel.arrTradVols, acDataModel.arrAggregates, acDataModel.arrLUNs, acDataModel.arrMetaLUNs}
            RemoveContainer(arr, pc)
        Next
        RefreshAllTabs(acDataModel)
    End Sub

    Private Sub RemoveContainer(ByVal arr As ArrayList, ByVal pc As ProvisioningContainer)
        ' Removing an item that is not in the list does nothing. The walk then descends into each
        ' remaining container's children.
        arr.Remove(pc)
        For Each pcChild As ProvisioningContainer In arr
            RemoveContainer(pcChild.arrChildren, pc)
        Next
    End Sub

    Private Sub ReleaseDrives(ByVal pc As ProvisioningContainer)
        For Each nPool As Integer In {0, 1, 2}
            ' The pairing of pool index and list must match the one used when the container was
            ' created, or counts go back to the wrong pool.
            For Each diUsed As DriveInfo In {pc.arrFCDrives, pc.arrSASDrives, pc.arrSATADrives}(nPool)
                For Each diPool As DriveInfo In acDataModel.arrAllDriveLists(nPool)
                    If diPool.xmlDrive Is diUsed.xmlDrive Then
                        ' Undoes the allocation step exactly, so repeated add and delete cycles
                        ' keep the pool totals balanced.
                        diPool.dtTotals.nUnallocated += diUsed.dtTotals.nTotal
                        diPool.dtTotals.nData -= diUsed.dtTotals.nData
                        diPool.dtTotals.nParity -= diUsed.dtTotals.nParity
                        diPool.dtTotals.nDualParity -= diUsed.dtTotals.nDualParity
                    End If
                Next
            Next
        Next
        For Each pcChild As ProvisioningContainer In pc.arrChildren
            ReleaseDrives(pcChild)
        Next
    End Sub
End Class
