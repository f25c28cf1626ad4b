Imports SynergyPluginAPI
Public Module DataSet_Fixes
    ''' <summary>
    ''' The order matters. checkFilerPortUsage runs after stacks are built so it sees them. The
    ''' version-gated fixes read SDSVersionNumber before updateProjectSDSVersionNumber overwrites it
    ''' last; if it ran first, they would see the current version and skip.
    ''' </summary>
    Public Sub DoDataSetFixes(ByVal filerDS As FilerDataSet, ByVal plugin As com.galdalor.pelnevan.synergy.pluginAPI.SynergyPlugin)

        ' prow is the first Project row, or Nothing when the Project table is empty.
        Dim prow As FilerDataSet.ProjectRow = Nothing
        If filerDS.Project.Rows.Count > 0 Then
            prow = CType(filerDS.Project.Rows(0), FilerDataSet.ProjectRow)
        End If

        LUNTable_iGroupID_MappedTo(filerDS)
        UpdateShelfInfoFromOldProject(filerDS)
        checkFilerPortUsage(filerDS, prow)
        UpdateRaidGroupsFromOldProject(filerDS)
        fixVFilerIDInFlexvol(filerDS, prow)
        fixStorageSystemOntapVersion(filerDS, prow)
        updateProjectSDSVersionNumber(filerDS, prow, plugin)
    End Sub

 
#Region "Subs to Fix Dataset items"


    'There is a field in the GUI where user can enter a Mapped to equals 
    'Name of an iGroup they've defined. This allows them to map a LUN to 
    'an iGroup simply by entering the name of the iGroup in the Mapped to 
    'field for the LUN instead of choosing the iGroupID in the iGroup grid. 
    'However, if they enter the name and never visit the iGroup they're mapping the 
    ' the LUN to, then the MapID does not get set.
    Private Sub LUNTable_iGroupID_MappedTo(ByVal filerDS As FilerDataSet)

        Dim lunrow As FilerDataSet.LUNRow
        Dim igrow As FilerDataSet.iGroupRow
        Dim iggow() As FilerDataSet.iGroupRow
        Dim igmlrow As FilerDataSet.IGroupMappedLUNRow

        For Each lunrow In filerDS.LUN
            'verify that mapped value is correct
            If lunrow.PresetValue = "iGroup" And lunrow.IsiGroupIDNull Then
                iggow = filerDS.iGroup.Select("FilerID = " & lunrow.FilerID & " AND Name = '" & lunrow.MappedTo.Replace("'", "''") & "'")
                If iggow.Length = 1 Then
                    igrow = iggow(0)
                    lunrow.iGroupID = igrow.iGroupID
                End If
            End If
            ' Runs after the fill-in above, so a LUN resolved in this pass also gets its mapping
            ' row in the same pass. An iGroupID of -1 is excluded.
            If lunrow.PresetValue = "iGroup" AndAlso Not lunrow.IsiGroupIDNull AndAlso lunrow.iGroupID > -1 Then
                'all right: we have a preset value of iGroup and a valid iGroupID.
                'Verify that the associated mappings are OK
                If lunrow.GetiGroupMappedLUNRows.Length = 0 Then
                    'Here we know that there's no mapping to the LUN in a iGroup
                    igmlrow = filerDS.IGroupMappedLUN.NewIGroupMappedLUNRow
                    igmlrow.LUNID = lunrow.LUNID
                    igmlrow.iGroupID = lunrow.iGroupID
                    ' CType to Short throws if the LUN ID lies outside the Short range.
                    igmlrow.RefID = CType(lunrow.ID, Short)
                    igmlrow.MappedTo = lunrow.MappedTo
                    filerDS.IGroupMappedLUN.AddIGroupMappedLUNRow(igmlrow)
                    ' Each added mapping is committed at once, so no pending row state is left
                    ' behind.
                    filerDS.IGroupMappedLUN.AcceptChanges()
                End If
            End If
        Next
        ' Commits the iGroupID values set above.
        filerDS.LUN.AcceptChanges()

    End Sub
    'Upgrading from older versions of SDS, the Shelf/Stack/Module are completely different
    'this subroutine is to set the new data member for supporting the new changes for
    'these 3 objects
    Private Sub UpdateShelfInfoFromOldProject(ByVal filerDS As FilerDataSet)

        Dim FilerPortRow As FilerDataSet.FilerPortRow
        Dim ClusterID As Integer
        Dim diskShelfrow As FilerDataSet.DiskShelfRow
        Dim Need2stack As Boolean = False
        Dim HasStackInfo As Boolean = False

        ' Only the first DiskShelf row is inspected. A null ClusterID marks the older layout, and
        ' a ShelfID above 0 on that row selects the stack-building path instead of the simpler
        ' one. An empty DiskShelf table changes nothing.
        If filerDS.DiskShelf.Rows.Count > 0 Then
            diskShelfrow = CType(filerDS.DiskShelf.Rows(0), FilerDataSet.DiskShelfRow)
            If diskShelfrow.IsClusterIDNull Then
                Need2stack = True
                If diskShelfrow.ShelfID > 0 Then HasStackInfo = True
            End If
        End If


        If Need2stack Then

            If HasStackInfo Then

                Dim ShelfStackRow As FilerDataSet.ShelfStackRow
                Dim ShelfModuleRowA() As FilerDataSet.ShelfModuleRow
                Dim ShelfModuleRowB() As FilerDataSet.ShelfModuleRow
                Dim StorageSystemRow As FilerDataSet.StorageSystemRow
                Dim DBHelper As DBHelper
                Dim shelfmodulerow As FilerDataSet.ShelfModuleRow
                For Each StorageSystemRow In filerDS.StorageSystem.Rows

                    ' Every port on a storage system's primary filer that has a shelf module in
                    ' slot A produces exactly one new stack.
                    For Each FilerPortRow In filerDS.FilerPort.Select("filerid = " & CStr(StorageSystemRow.PrimaryFilerID))
                        ShelfModuleRowA = filerDS.ShelfModule.Select("Portid=" & CStr(FilerPortRow.PortID) & " AND ModuleSlot = 'A'")
                        If ShelfModuleRowA.Length > 0 Then
                            'Other way of doing this :=>
                            ' use Shelfmodule.portID to get the Diskshelfrow 
                            ' create a stack row for that diskt shelf using portID = shelfmoduleportID

                            ShelfStackRow = filerDS.ShelfStack.NewShelfStackRow
                            ' DBHelper is built over the dataset, which already holds the stacks
                            ' added in earlier iterations.
                            DBHelper = New DBHelper(filerDS)

                            ShelfStackRow.StackNumber = DBHelper.getNextStackNumberInCluster(StorageSystemRow.ClusterID)
                            diskShelfrow = filerDS.DiskShelf.FindByDiskShelfID(ShelfModuleRowA(0).DiskShelfID)
                            ' The stack type comes from the disk type of the first slot-A module's
                            ' shelf. "FC" is tested first, so "SATA" becomes ATA. A type
                            ' containing neither leaves StackType unset.
                            If diskShelfrow.DiskType.Contains("FC") Then
                                ShelfStackRow.StackType = "FC"
                            ElseIf diskShelfrow.DiskType.Contains("ATA") Then
                                ShelfStackRow.StackType = "ATA"
                            End If
                            ShelfStackRow.InAFilerID = StorageSystemRow.PrimaryFilerID
                            ShelfStackRow.InAFilerPortID = FilerPortRow.PortID
                            ShelfStackRow.ClusterID = StorageSystemRow.ClusterID

                            FilerPortRow.Used = True

                            ' For clustered systems, the slot-B module on the same shelf becomes
                            ' the stack's B input only if it belongs to the partner filer. Its
                            ' port is marked used as well.
                            If StorageSystemRow.Clustered Then
                                ShelfModuleRowB = filerDS.ShelfModule.Select("diskshelfid=" & CStr(ShelfModuleRowA(0).DiskShelfID) & " And ModuleSlot='B'")
                                If ShelfModuleRowB.Length > 0 AndAlso ShelfModuleRowB(0).FilerID = StorageSystemRow.PartnerFilerID Then  'get the module only for the partner of the primary filer
                                    Dim FilerPort As FilerDataSet.FilerPortRow
                                    FilerPort = filerDS.FilerPort.FindByPortID(ShelfModuleRowB(0).PortID)
                                    ShelfStackRow.InBFilerID = ShelfModuleRowB(0).FilerID
                                    ShelfStackRow.InBFilerPortID = ShelfModuleRowB(0).PortID
                                    FilerPort.Used = True
                                End If
                            End If
                            ' The stack is added before the loop below reads its StackID into the
                            ' shelves.
                            filerDS.ShelfStack.AddShelfStackRow(ShelfStackRow)
                            filerDS.FilerPort.AcceptChanges()
                            ' Every shelf with a slot-A module on this port joins the new stack
                            ' and the system's cluster, and takes that module's type.
                            For Each shelfmodulerow In ShelfModuleRowA
                                diskShelfrow = filerDS.DiskShelf.FindByDiskShelfID(shelfmodulerow.DiskShelfID)
                                diskShelfrow.ShelfModuleType = shelfmodulerow.ModuleType

                                diskShelfrow.StackID = ShelfStackRow.StackID
                                diskShelfrow.ClusterID = StorageSystemRow.ClusterID
                                diskShelfrow.ShelfModuleType = shelfmodulerow.ModuleType
                            Next
                        End If
                    Next
                Next
            Else
                ' In the simpler path, each shelf takes the ClusterID of the filer owning its
                ' first module and gets StackID -1, meaning no stack. Shelves without modules stay
                ' untouched.
                Dim shelfmodulerow As FilerDataSet.ShelfModuleRow
                Dim shelfmodulerows() As FilerDataSet.ShelfModuleRow
                For Each diskShelfrow In filerDS.DiskShelf.Rows

                    shelfmodulerows = filerDS.ShelfModule.Select("DiskShelfID=" & CStr(diskShelfrow.DiskShelfID))
                    If shelfmodulerows.Length > 0 Then
                        shelfmodulerow = shelfmodulerows(0)
                        ClusterID = filerDS.Filer.FindByFilerID(shelfmodulerow.FilerID).ClusterID
                        diskShelfrow.ClusterID = ClusterID
                        diskShelfrow.ShelfModuleType = shelfmodulerow.ModuleType
                        diskShelfrow.StackID = -1
                    End If
                Next
            End If
            filerDS.ShelfStack.AcceptChanges()
            filerDS.DiskShelf.AcceptChanges()
        End If

    End Sub

    'Fix for a serious bug in 4.5: FilerPort.Used was set to true in all cases
    'This meant that in some cases, users were forced to select the Filer port
    'in an RLM/Shelf in the 'Ports' topic, even if the drag/drop operation for the associated Controllers
    'suggested it wasn't necessary.
    '
    'One case that wasn't covered: In the 'Ports' topic, user drags shelf/RLM from left, tree to right tree
    'Drag Drop of an Item between a Shelf and a Filer causes DragDrop code
    'to toggle FilerPort.Used to True.
    '
    'OK. now: how do we index this?
    'ShelfStackRow has 4 FilerPortIDs; FilerPortRow.Used maps to ShelfModule.PortID


    Private Sub checkFilerPortUsage(ByVal filerDS As FilerDataSet, ByVal prow As FilerDataSet.ProjectRow)

        ' Acts only when the project has no SDSVersionNumber. A port not yet used is marked used
        ' if any stack references it in any of its four port columns, or if an FC switch port is
        ' connected to it as a Filer, OntapSystem or Controller item. Ports already used are never
        ' cleared.
        For Each fprow As FilerDataSet.FilerPortRow In filerDS.FilerPort.Rows
            If (prow IsNot Nothing) Then
                If (prow.IsSDSVersionNumberNull) Then
                    If fprow.Used = False Then
                        ' For example, PortID 12 gives "InAFilerPortID=12 Or InBFilerPortID=12 Or
                        ' OutAFilerPortID= 12 Or OutBFilerPortID=12".
                        If filerDS.ShelfStack.Select("InAFilerPortID=" & CStr(fprow.PortID) & " Or InBFilerPortID=" & CStr(fprow.PortID) & " Or OutAFilerPortID= " & CStr(fprow.PortID) & " Or OutBFilerPortID=" & CStr(fprow.PortID)).Length > 0 Then
                            fprow.Used = True
                            fprow.AcceptChanges() ' seems that without this, the database isnt updated. Maybe the rest of the code is in the topic Selected etc.
                        Else
                            If filerDS.FCSwitchPort.Select("ConnectedItemID=" & CStr(fprow.PortID) & " And (ConnectedItemType=" & CStr(ItemTypeConstants.Filer) & " or ConnectedItemType=" & CStr(ItemTypeConstants.OntapSystem) & " or ConnectedItemType=" & CStr(ItemTypeConstants.Controller) & ")").Length > 0 Then
                                fprow.Used = True
                                fprow.AcceptChanges()
                            End If
                        End If
                    End If
                End If
            End If

        Next

    End Sub

    ''' <summary>
    ''' Runs last, stamping the plugin's version on the project when the stored value is missing or
    ''' differs, so the gated fixes are skipped the next time the project is opened.
    ''' </summary>
    Private Sub updateProjectSDSVersionNumber(ByVal filerDS As FilerDataSet, ByVal prow As FilerDataSet.ProjectRow, ByVal plugin As com.galdalor.pelnevan.synergy.pluginAPI.SynergyPlugin)

        Dim sdsVersion As Object
        If (prow IsNot Nothing) Then
            sdsVersion = getSDSVersion(plugin)
            If (prow.IsSDSVersionNumberNull) OrElse (prow.SDSVersionNumber <> sdsVersion) Then
                ' project is an older SDS version. Need to update the value.
                prow.SDSVersionNumber = sdsVersion
                prow.AcceptChanges()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds "major.minor" from the plugin version; for example, Major 3 and Minor 1 give "3.1".
    ''' It returns Nothing when the plugin reports no version.
    ''' </summary>
    Private Function getSDSVersion(ByVal plugin As com.galdalor.pelnevan.synergy.pluginAPI.SynergyPlugin) As String

        If (Not (plugin.getPluginVersion) Is Nothing) Then
            Dim maj As Integer = plugin.getPluginVersion.Major
            Dim min As Integer = plugin.getPluginVersion.Minor
            Dim str As String = CStr(maj) & "." & CStr(min)
            Return str
        Else
            Return Nothing
        End If

    End Function

    'Add appropriate number of RG with the disks in the layout

    Private Sub UpdateRaidGroupsFromOldProject(ByVal filerDS As FilerDataSet)

        Dim NeedNewRaidGroup As Boolean = False
        Dim RaidGroupRow As FilerDataSet.RaidGroupRow

        ' Only the first RaidGroup row is inspected. Either no rows at all, or a first group with
        ' no disk rows, triggers a rebuild from the aggregates.
        If filerDS.RaidGroup.Rows.Count = 0 Then
            NeedNewRaidGroup = True
        Else
            RaidGroupRow = CType(filerDS.RaidGroup.Rows(0), FilerDataSet.RaidGroupRow)
            If RaidGroupRow.GetRaidGroupDisksRows.Length = 0 Then
                NeedNewRaidGroup = True
            End If
        End If

        If NeedNewRaidGroup Then
            Dim AggregateRow As FilerDataSet.AggregateRow
            Dim RaidGroupDisksRow As FilerDataSet.RaidGroupDisksRow
            Dim NRGPerAggr As Integer
            Dim i As Integer
            Dim ontapSize As Long
            For Each AggregateRow In filerDS.Aggregate.Rows
                ' An aggregate that already has a group with disks keeps its groups, so a reopened
                ' project is not given them twice.
                If AggregateRow.GetRaidGroupRows.Any(Function(rg) rg.GetRaidGroupDisksRows.Length > 0) Then Continue For
                ' This is a ceiling division. For example, 30 disks with RGSize 14 give 30 \ 14 =
                ' 2 plus 1 for the remainder of 2, so 3 groups.
                NRGPerAggr = AggregateRow.Disks \ AggregateRow.RGSize
                If (AggregateRow.Disks Mod AggregateRow.RGSize) > 0 Then
                    NRGPerAggr += 1
                End If

                ' The size is looked up once per aggregate from its disk type and is shared by all
                ' of its groups.
                ontapSize = helperGetDiskOntapSize(AggregateRow.DiskType, filerDS)

                For i = 0 To NRGPerAggr - 1
                    Dim rgRow As FilerDataSet.RaidGroupRow = filerDS.RaidGroup.NewRaidGroupRow
                    rgRow.AggregateID = AggregateRow.AggregateID
                    rgRow.ONTAPSizeGB = ontapSize
                    rgRow.RGSize = AggregateRow.RGSize
                    filerDS.RaidGroup.AddRaidGroupRow(rgRow)

                    RaidGroupDisksRow = filerDS.RaidGroupDisks.NewRaidGroupDisksRow
                    ' RAIDGroupID is read after the group row has been added to its table.
                    RaidGroupDisksRow.RAIDGroupID = rgRow.RAIDGroupID
                    RaidGroupDisksRow.DiskSize = AggregateRow.DiskType
                    '-------------------------------------------------------------
                    'If last RG in the layout contains less disks than the disks in the RG
                    If (AggregateRow.Disks - (i * AggregateRow.RGSize)) > AggregateRow.RGSize Then
                        RaidGroupDisksRow.Disks = CShort(AggregateRow.RGSize)
                    Else
                        RaidGroupDisksRow.Disks = CShort(AggregateRow.Disks - (i * AggregateRow.RGSize))
                    End If
                    '--------------------------------------------------------------

                    filerDS.RaidGroupDisks.AddRaidGroupDisksRow(RaidGroupDisksRow)
                    rgRow.AcceptChanges()
                    RaidGroupDisksRow.AcceptChanges()
                Next

                ' Once its groups are built, each aggregate has AdvRGLayout cleared and committed.
                AggregateRow.BeginEdit()
                AggregateRow.AdvRGLayout = False
                AggregateRow.EndEdit()
                AggregateRow.AcceptChanges()

            Next
        End If


    End Sub


    Private Sub fixVFilerIDInFlexvol(ByVal filerDS As FilerDataSet, ByVal prow As FilerDataSet.ProjectRow)

        ' Skipped for projects stamped 4.7 or later; unstamped projects are always processed.
        If (prow IsNot Nothing) AndAlso (Not (prow.IsSDSVersionNumberNull)) AndAlso (prow.SDSVersionNumber >= 4.7) Then
            Return
        End If
        For Each fvrow As FilerDataSet.FlexVolRow In filerDS.FlexVol.Rows
            If (Not (fvrow.IsvFilerIDNull)) Then
                If (fvrow.FilerID <> fvrow.vFilerID) Then
                    ' A volume is reset when it has no MultiStore row, or when that row is named
                    ' "vfiler0". Volumes in other named vfilers keep their vFilerID. AndAlso
                    ' guards the Name access.
                    If (fvrow.MultiStoreRow Is Nothing) Or ((Not (fvrow.MultiStoreRow Is Nothing)) AndAlso (fvrow.MultiStoreRow.Name = "vfiler0")) Then
                        fvrow.BeginEdit()
                        fvrow.vFilerID = fvrow.FilerID
                        fvrow.EndEdit()
                        fvrow.AcceptChanges()
                    End If
                End If
            End If
        Next

    End Sub

    Private Sub fixStorageSystemOntapVersion(ByVal filerDS As FilerDataSet, ByVal prow As FilerDataSet.ProjectRow)

        ' The test is strictly greater than 4.7, so a project at exactly 4.7 still gets this fix
        ' even though fixVFilerIDInFlexvol skips it.
        If ((prow IsNot Nothing) AndAlso (Not (prow.IsSDSVersionNumberNull)) AndAlso (prow.SDSVersionNumber > 4.7)) Then
            Return
        End If
        For Each ssrow As FilerDataSet.StorageSystemRow In filerDS.StorageSystem.Rows
            If (ssrow.IsONTAPVersionNull) Then
                ' A missing ONTAPVersion is copied from the system's first filer. Systems without
                ' filers stay null.
                If ssrow.GetFilerRows.Length > 0 Then
                    ssrow.BeginEdit()
                    ssrow.ONTAPVersion = ssrow.GetFilerRows(0).ONTAPVersion
                    ssrow.EndEdit()
                    ssrow.AcceptChanges()
                End If
            End If
        Next

    End Sub

#End Region


End Module
