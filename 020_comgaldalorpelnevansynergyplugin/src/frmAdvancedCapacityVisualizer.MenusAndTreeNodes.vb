Imports com.galdalor.pelnevan.synergy.pluginAPI
Imports com.galdalor.pelnevan.synergy.common
Imports com.galdalor.pelnevan.synergy.database
Imports System.Xml

Partial Public Class frmAdvancedCapacityVisualizer
    Inherits com.galdalor.pelnevan.synergy.pluginAPI.SynergyForm

    ''' <summary>
    ''' The order matters: the base constructor runs first, and then the XML and a new, empty data
    ''' model are created before the Load handler builds the tabs from them.
    ''' </summary>
    Public Sub New(ByVal plugin As SynergyPlugin, Optional ByVal mpSource As MyPortfolioDataRootNode = Nothing)
        MyBase.New(plugin, mpSource)
        xmlSynergyDB = modXmlSynergy.GetSynergyXML(False)
        acDataModel = New AdvancedCapacityData()
    End Sub

    ''' <summary>Initialize the Form Elements</summary>
    Protected Overrides Sub initializeForm()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' On load, attaches the definitions tooltip to the help picture and then builds every tab from
    ''' the data model made in the constructor.
    ''' </summary>
    Private Sub frmAdvancedCapacityCalculator_Load(ByVal sender As System.Object, ByVal e As EventArgs) Handles MyBase.Load
        ' The tooltip lists each container kind with its parent and child kinds; this matches how
        ' the tree nests FlexVols under aggregates and LUNs under volumes or MetaLUNs.
        ToolTip1.SetToolTip(pbWorkbenchHelp1, "Workbench Definitions:" + vbCrLf + vbCrLf + _
                            "Traditional Vol" + vbCrLf + _
                            "   Used by GaldaLor" + vbCrLf + _
                            "   Defined by one or more RAID-4 or RAID-DP RAID groups" + vbCrLf + _
                            "   CIFS=YES, NFS=YES, LUNS=YES" + vbCrLf + _
                            "   Parent=None" + vbCrLf + _
                            "   Children=LUNs" + vbCrLf + vbCrLf + _
                            "Aggregate" + vbCrLf + _
                            "   Used by GaldaLor" + vbCrLf + _
                            "   Defined by one or more RAID-4 or RAID-DP RAID groups" + vbCrLf + _
                            "   CIFS=YES, NFS=YES, LUNS=YES" + vbCrLf + _
                            "   Parent=None" + vbCrLf + _
                            "   Children=FlexVols" + vbCrLf + vbCrLf + _
                            "FlexVol" + vbCrLf + _
                            "   Used by GaldaLor" + vbCrLf + _
                            "   Defined by size" + vbCrLf + _
                            "   CIFS=YES, NFS=YES, LUNS=YES" + vbCrLf + _
                            "   Parent=Aggregate" + vbCrLf + _
                            "   Children=LUNs" + vbCrLf + vbCrLf + _
                            "LUN" + vbCrLf + _
                            "   Used by GaldaLor & EMC" + vbCrLf + _
                            "   GaldaLor Defined by one or more RAID-4 or RAID-DP RAID groups" + vbCrLf + _
                            "   EMC Defined by one or more RAID-0/1 or RAID-1,2,3,5 RAID groups" + vbCrLf + _
                            "   CIFS=YES, NFS=YES, LUNS=NO" + vbCrLf + _
                            "   Parent=Traditional Vol, FlexVol, or MetaLUN" + vbCrLf + _
                            "   Children=None" + vbCrLf + vbCrLf + _
                            "MetaLUN" + vbCrLf + _
                            "   Used by EMC" + vbCrLf + _
                            "   Defined by collective size of child LUNs" + vbCrLf + _
                            "   CIFS=NO, NFS=NO, LUNS=NO" + vbCrLf + _
                            "   Parent=None" + vbCrLf + _
                            "   Children=LUNs" + vbCrLf + vbCrLf)
        ' The tabs are drawn only after the tooltip is set, so the first view already reflects the
        ' starting model.
        RefreshAllTabs(acDataModel)
    End Sub

    ''' <summary>
    ''' Picks the context menu for a right-clicked tree node from the type or value of its Tag; left
    ''' clicks and clicks on empty space do nothing.
    ''' </summary>
    Private Sub tvAdvancedCapacityVisualizer_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tvAdvancedCapacityVisualizer.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim pt As New Drawing.Point(e.X, e.Y)
            Dim tn As TreeNode = tvAdvancedCapacityVisualizer.GetNodeAt(pt)
            If (tn IsNot Nothing) Then
                ' The clicked node is made the selected node before the menu opens, because the
                ' menu handlers below take no node argument.
                tvAdvancedCapacityVisualizer.SelectedNode = tn
                ' A Tag holding the data model itself marks the workbench root, so it gets the
                ' same menu as the "nodeRoot" string tag.
                If (TypeOf tn.Tag Is AdvancedCapacityData) Then
                    mnuWorkbench.Show(tvAdvancedCapacityVisualizer, pt)
                ElseIf (TypeOf tn.Tag Is XmlNode) Then
                    Dim xmlNode As XmlNode = DirectCast(tn.Tag, XmlNode)
                    Dim NodeName As String = xmlNode.Name

                    Select Case NodeName
                        Case "nodePlatform"
                            mnuPlatforms.Show(tvAdvancedCapacityVisualizer, pt)
                        Case Else
                    End Select
                Else
                    ' Any other Tag is matched against these fixed key strings; a tag that matches
                    ' no case shows no menu.
                    Select Case tn.Tag
                        Case "nodeRoot"
                            mnuWorkbench.Show(tvAdvancedCapacityVisualizer, pt)
                        Case "nodePlatform"
                            mnuPlatforms.Show(tvAdvancedCapacityVisualizer, pt)
                        Case "nodeFibreChannelDisk"
                            mnuFibreChannelDiskPools.Show(tvAdvancedCapacityVisualizer, pt)
                        Case "nodeSASDisk"
                            mnuSASDiskPools.Show(tvAdvancedCapacityVisualizer, pt)
                        Case "nodeSATADisk"
                            mnuSATADiskPools.Show(tvAdvancedCapacityVisualizer, pt)
                        Case "nodeTraditionalVolsRoot"
                            mnuTraditionalVols.Show(tvAdvancedCapacityVisualizer, pt)
                        Case "nodeAggregatesRoot"
                            mnuAggregates.Show(tvAdvancedCapacityVisualizer, pt)
                        Case "nodeLUNsRoot"
                            mnuLuns.Show(tvAdvancedCapacityVisualizer, pt)
                        Case "nodeMetaLUNsRoot"
                            mnuMetaLUNs.Show(tvAdvancedCapacityVisualizer, pt)
                        Case "nodeTraditionalVol"
                            mnuSpecificTraditionalVol.Show(tvAdvancedCapacityVisualizer, pt)
                        Case "nodeAggregate"
                            mnuSpecificAggregate.Show(tvAdvancedCapacityVisualizer, pt)
                        Case "nodeFlexVol"
                            mnuSpecificFlexVol.Show(tvAdvancedCapacityVisualizer, pt)
                        Case "nodeLUN"
                            mnuSpecificLUN.Show(tvAdvancedCapacityVisualizer, pt)
                        Case "nodeMetaLUN"
                            mnuSpecificMetaLUN.Show(tvAdvancedCapacityVisualizer, pt)
                    End Select
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each drive-type handler is shared by a platform menu item and a toolbar button, so both
    ''' paths add the same kind of drive.
    ''' </summary>
    Private Sub handle_AddFibreChannel(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPlatformsDisksAddFibreChannelDisk.Click, clAddFibreChannel.Click
        AddDiskDrive(DriveType.FibreChannel)
    End Sub

    Private Sub handle_AddSAS(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPlatformsDisksAddSASDisk.Click, clAddSAS.Click
        AddDiskDrive(DriveType.SAS)
    End Sub

    Private Sub handle_AddSATA(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPlatformsDisksAddSATADisk.Click, clAddSATA.Click
        AddDiskDrive(DriveType.SATA)
    End Sub

    ''' <summary>
    ''' Traditional volumes and aggregates are added with their own disks, because, as the tooltip
    ''' says, they are defined by RAID groups.
    ''' </summary>
    Private Sub handle_AddTraditionalVol(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPlatformsProvisioningAddTraditionalVol.Click, clAddTraditionalVol.Click, mnuTraditionalVolsProvisioningAddTraditionalVol.Click
        AddContainerWithDisks(ContainerType.TraditionalVol)
    End Sub

    Private Sub handle_AddAggregate(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPlatformsProvisioningAddAggregate.Click, clAddAggregate.Click, mnuAggregatesFlexibleProvisioningAddAggregate.Click
        AddContainerWithDisks(ContainerType.Aggregate)
    End Sub

    ''' <summary>
    ''' A FlexVol is added without disks, because it is defined by size inside its parent aggregate
    ''' rather than by drives of its own.
    ''' </summary>
    Private Sub handle_AddFlexVol(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPlatformsProvisioningAddFlexVol.Click, clAddFlexVol.Click, mnuSpecificAggregateFlexibleProvisioningAddFlexVol.Click
        AddContainerWithoutDisks(ContainerType.FlexVol)
    End Sub

    Private Sub mnuPlatformsDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPlatformsDelete.Click
        DeletePlatform()
    End Sub

    ''' <summary>
    ''' One handler serves the delete items of all five container menus, so DeleteContainer has to
    ''' work out the container kind on its own.
    ''' </summary>
    Private Sub handle_DeleteContainer(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSpecificTraditionalVolDeleteTraditionalVol.Click, mnuSpecificAggregateDeleteAggregate.Click, mnuSpecificFlexVolDeleteFlexVol.Click, mnuSpecificLUNDeleteLUN.Click, mnuSpecificMetaLUNDeleteMetaLUN.Click
        DeleteContainer()
    End Sub

    ''' <summary>
    ''' Whether a LUN gets its own disks depends on the vendor text in the model: one vendor builds
    ''' LUNs from RAID groups, the other carves them from volumes. Any other vendor text, including
    ''' an empty one, adds nothing.
    ''' </summary>
    Private Sub handle_AddLUN(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPlatformsLUNProvisioningAddLUN.Click, mnuLunsLUNProvisioningAddLUN.Click, mnuSpecificTraditionalVolLUNProvisioningAddLUN.Click, mnuSpecificFlexVolLUNProvisioningAddLUN.Click, mnuSpecificMetaLUNLUNProvisioningAddLUN.Click, clAddLUN.Click
        Dim strVendor As String = modXmlUtil.Get_Child_Element_Text(acDataModel.xmlVendor, "text", False)
        Select Case strVendor
            Case "EMC"
                AddContainerWithDisks(ContainerType.LUN)
            Case "GaldaLor"
                AddContainerWithoutDisks(ContainerType.LUN)
        End Select
    End Sub

    Private Sub handle_AddMetaLUN(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuMetaLUNLUNProvisioningAddMetaLUN.Click, mnuPlatformsLUNProvisioningAddMetaLUN.Click, clAddMetaLUN.Click
        AddContainerWithDisks(ContainerType.MetaLUN)
    End Sub

    ''' <summary>
    ''' Adding and converting a platform share one routine, and the flag chooses between them: False
    ''' adds a platform and True converts the selected one.
    ''' </summary>
    Private Sub handle_AddPlatform(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuWorkbenchPlatformsAddPlatform.Click, clAddPlatform.Click
        AddConvertPlatform(False)
    End Sub

    Private Sub mnuPlatformsConvert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPlatformsConvert.Click
        AddConvertPlatform(True)
    End Sub

#Region "Refresh All Tabs"

    ''' <summary>
    ''' Builds one leaf with a "prefix: value" label, so ("Parity", 2) shows as "Parity: 2".
    ''' Color.Empty is the signal to keep the tree's default background.
    ''' </summary>
    Private Function createDriveTotalTreeNode(ByVal strLabelPrefix As String, ByVal nValue As Integer, ByVal nImageIndex As Integer, ByVal clrBackground As System.Drawing.Color) As TreeNode
        Dim strLabel As String = String.Format("{0}: {1}", strLabelPrefix, nValue)
        Dim tnCapacity As TreeNode = modTreeUtil.createTreeNode(Nothing, String.Empty, strLabel, Nothing, nImageIndex, nImageIndex)
        If (clrBackground <> Drawing.Color.Empty) Then
            tnCapacity.BackColor = clrBackground
        End If
        Return tnCapacity
    End Function

    ''' <summary>
    ''' Because each node is inserted at index 0, the last one inserted ends up first. The final
    ''' order is Total, Hot Spares, Dual Parity, Parity, Data, and all of them sit above any
    ''' children the parent already has.
    ''' </summary>
    Private Sub RefreshAllTabsDriveTotals(ByVal tnParent As TreeNode, ByVal dtTotals As DriveTotals)
        tnParent.Nodes.Insert(0, createDriveTotalTreeNode("Data", dtTotals.nData, 12, Drawing.Color.PaleGreen))
        tnParent.Nodes.Insert(0, createDriveTotalTreeNode("Parity", dtTotals.nParity, 11, Drawing.Color.LightBlue))
        tnParent.Nodes.Insert(0, createDriveTotalTreeNode("Dual Parity", dtTotals.nDualParity, 11, Drawing.Color.LightCyan))
        ' The "Hot Spares" label shows the unallocated count, so drives not given to data or
        ' parity are counted as spares.
        tnParent.Nodes.Insert(0, createDriveTotalTreeNode("Hot Spares", dtTotals.nUnallocated, 10, Drawing.Color.Pink))
        tnParent.Nodes.Insert(0, createDriveTotalTreeNode("Total", dtTotals.nTotal, 19, Drawing.Color.Empty))
    End Sub

    ''' <summary>
    ''' Adds a heading node for one drive type and one node for each drive under it, then returns
    ''' the sum of those drives' totals. An empty list adds no node and returns a new DriveTotals.
    ''' </summary>
    Private Function RefreshAllTabsContainerDrives(ByVal tnParent As TreeNode, ByVal arrDrives As ArrayList, ByVal nDriveType As DriveType) As DriveTotals
        Dim dtContainerDriveTotals As New DriveTotals
        If (arrDrives.Count > 0) Then
            ' If the drive type matches no case, the heading node keeps an empty label.
            Dim strDriveTypePlural As String = String.Empty
            Select Case nDriveType
                Case DriveType.FibreChannel
                    strDriveTypePlural = "Fibre Channel Disk"
                Case DriveType.SAS
                    strDriveTypePlural = "SAS Disk"
                Case DriveType.SATA
                    strDriveTypePlural = "SATA Disk"
            End Select
            Dim tnTypeNode As TreeNode = modTreeUtil.createTreeNode(tnParent, "nodeDriveType", strDriveTypePlural, Nothing, 3, 3)
            ' The running sum is built while the drive nodes are added, so the type-level totals
            ' always equal the sum of the drives listed beneath them.
            For Each di As DriveInfo In arrDrives
                dtContainerDriveTotals.Add(di.dtTotals)
                Dim strDriveTitleInfo() As String = New String() {modXmlUtil.Get_Child_Element_Text(di.xmlDrive, "text", False), _
                                                                  modXmlSynergy.GetDriveSpecValue(di.xmlDrive, "nodeMarketingCapacity"), _
                                                                  modXmlSynergy.GetDriveSpecValue(di.xmlDrive, "nodeInterface"), _
                                                                  modXmlSynergy.GetDriveSpecValue(di.xmlDrive, "nodeRPM")}
                ' The drive title reads "name, (capacity), (interface), (rpm)", using spec values
                ' looked up from the drive's XML node.
                Dim strDriveTitle As String = String.Format("{0}, ({1}), ({2}), ({3})", strDriveTitleInfo)
                Dim tnDriveNode As TreeNode = modTreeUtil.createTreeNode(tnTypeNode, "nodeDrive", strDriveTitle, Nothing, 3, 3)
                RefreshAllTabsDriveTotals(tnDriveNode, di.dtTotals)
            Next
            ' The type totals are added only after the loop, when the sum is complete. Because of
            ' the insert-at-front order, they still appear above the individual drive nodes.
            RefreshAllTabsDriveTotals(tnTypeNode, dtContainerDriveTotals)
        End If
        Return dtContainerDriveTotals
    End Function

    ''' <summary>
    ''' Renders one container and, recursively, its children. Each container is added to the list
    ''' view for its kind and given a tree node whose Tag is the container object.
    ''' </summary>
    Private Sub RefreshAllTabsContainerInfo(ByVal tnParent As TreeNode, ByVal pcContainer As ProvisioningContainer)
        Dim nImageIndex As Integer = 0
        Dim bContainsDisks As Boolean = False
        ' The vendor text is read once per call; it only matters for LUNs.
        Dim strVendor As String = modXmlUtil.Get_Child_Element_Text(acDataModel.xmlVendor, "text", False)
        Select Case pcContainer.nType
            Case ContainerType.TraditionalVol
                nImageIndex = 5
                bContainsDisks = True
                lvTraditionalVols.Items.Add(pcContainer.strName, nImageIndex)
            Case ContainerType.Aggregate
                nImageIndex = 6
                bContainsDisks = True
                lvAggregates.Items.Add(pcContainer.strName, nImageIndex)
            Case ContainerType.FlexVol
                nImageIndex = 7
                lvFlexVols.Items.Add(pcContainer.strName, nImageIndex)
            Case ContainerType.LUN
                nImageIndex = 8
                ' LUNs show disk details for every vendor text except the one whose LUNs
                ' handle_AddLUN adds without disks, so an empty or unknown vendor still shows the
                ' disk section.
                bContainsDisks = strVendor <> "GaldaLor"
                lvLUNs.Items.Add(pcContainer.strName, nImageIndex)
            ' MetaLUNs never show disks here; their size comes from their child LUNs, which are
            ' drawn by the recursion below.
            Case ContainerType.MetaLUN
                nImageIndex = 13
                lvMetaLUNs.Items.Add(pcContainer.strName, nImageIndex)
        End Select
        ' The container's name is used as both the node key and its label, so two containers with
        ' the same name share a key under the same parent.
        Dim tnCurrentContainer As TreeNode = modTreeUtil.createTreeNode(tnParent, pcContainer.strName, pcContainer.strName, Nothing, nImageIndex, nImageIndex)
        ' Storing the container in the Tag replaces any key-string tag, so this node is found by
        ' its object rather than by one of the string cases in the MouseDown handler.
        tnCurrentContainer.Tag = pcContainer
        If (bContainsDisks = True) Then
            Dim strRAIDType As String = String.Empty
            ' Any RAID value other than the two listed leaves the label as "RAID: " with nothing
            ' after it.
            Select Case pcContainer.nRAID
                Case RAIDType.RAID_4
                    strRAIDType = "RAID-4"
                Case RAIDType.RAID_DP
                    strRAIDType = "RAID-DP"
            End Select
            modTreeUtil.createTreeNode(tnCurrentContainer, "nodeRAID", "RAID: " & strRAIDType, Nothing, 0, 0)
            modTreeUtil.createTreeNode(tnCurrentContainer, "nodeContents", "Contents: " & pcContainer.strContents, Nothing, 0, 0)
            ' Fibre Channel, SAS and SATA groups are added in that fixed order under one "Disk
            ' Drives" node; a type with no drives adds no group.
            Dim tnDrives As TreeNode = modTreeUtil.createTreeNode(tnCurrentContainer, "nodeDrives", "Disk Drives", Nothing, 0, 0)
            RefreshAllTabsContainerDrives(tnDrives, pcContainer.arrFCDrives, DriveType.FibreChannel)
            RefreshAllTabsContainerDrives(tnDrives, pcContainer.arrSASDrives, DriveType.SAS)
            RefreshAllTabsContainerDrives(tnDrives, pcContainer.arrSATADrives, DriveType.SATA)
        End If
        ' Children are nested under this container's node, so the tree's depth mirrors
        ' arrChildren. The list views, by contrast, collect containers from every level into flat
        ' lists.
        For Each pcChild As ProvisioningContainer In pcContainer.arrChildren
            RefreshAllTabsContainerInfo(tnCurrentContainer, pcChild)
        Next
    End Sub

    ''' <summary>
    ''' This overload adds a category heading, such as a root for aggregates, and renders each
    ''' container under it. An empty list adds no heading at all, so categories with nothing in them
    ''' stay out of the tree.
    ''' </summary>
    Private Sub RefreshAllTabsContainerInfo(ByVal tnParent As TreeNode, ByVal strName As String, ByVal arrContainers As ArrayList, ByVal nImageIndex As Integer)
        If arrContainers.Count > 0 Then
            Dim tnCurrentType As TreeNode = modTreeUtil.createTreeNode(tnParent, strName, strName, Nothing, nImageIndex, nImageIndex)
            For Each pcCurrent As ProvisioningContainer In arrContainers
                RefreshAllTabsContainerInfo(tnCurrentType, pcCurrent)
            Next
        End If
    End Sub

#End Region

End Class
