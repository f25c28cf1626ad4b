Imports com.galdalor.pelnevan.synergy.ModelPortability
Imports com.galdalor.pelnevan.synergy.synergyDatabaseInterface
Imports com.galdalor.pelnevan.synergy.dbapi20

Public Class PortableModelUtils

    Private Const DefaultONTAPVersion As String = "7.3.2"
    ''' <summary>
    ''' Walks each storage system in FilerDS depth-first and writes a matching PortableModel tree:
    ''' controllers, aggregates, flex vols, qtrees and LUNs, then raid groups per aggregate, then
    ''' the system's disk shelves. Every child row takes its parent key from the parent row created
    ''' just before it, so parents must be built before their children.
    ''' </summary>
    Public Function CreatePortableModelNode(ByVal FilerDS As FilerDataSet) As PortableModel
        Dim PM As PortableModel = PortableModelFactory.MakePortableModel()
        Dim sdsSS As FilerDataSet.StorageSystemRow
        Dim ssRow As PortableModel.StorageSystemRow
        Dim os_id As Integer

        For Each sdsSS In FilerDS.StorageSystem
            ssRow = PM.StorageSystem.NewStorageSystemRow
            ' Reset for every storage system so an unmatched version writes -1 rather than the
            ' previous system's id; ClonePortableModel only looks up DM_OSId values above zero.
            os_id = -1
            ' Finds the OS row whose Version equals the primary filer's ONTAPVersion through a
            ' DataTable.Select filter, running the query once to test for a match and again to
            ' read OSId from the first match.
            If SynergyDataManager.getInstance.getDataManagerBasics().BoundPlatformOS.Select("Version = '" + FilerDS.Filer.FindByFilerID(sdsSS.PrimaryFilerID).ONTAPVersion + "'").Length > 0 Then
                os_id = SynergyDataManager.getInstance.getDataManagerBasics().BoundPlatformOS.Select("Version = '" + FilerDS.Filer.FindByFilerID(sdsSS.PrimaryFilerID).ONTAPVersion + "'")(0).Item("OSId")
            End If
            ssRow.DM_OSId = os_id
            ' The platform id comes from the storage system's own Model, while ImportedModel below
            ' records the primary filer's model text as a fallback for the import side.
            Dim platform = SynergyDataManager.getInstance.getGaldaLorPlatform(sdsSS.Model)
            If platform IsNot Nothing Then
                ssRow.DM_PlatformModelId = platform.PlatformModelId
            End If
            ssRow.ImportedModel = FilerDS.Filer.FindByFilerID(sdsSS.PrimaryFilerID).Model
            ' The raw version string is kept alongside DM_OSId so ClonePortableModel can still
            ' recover the version when the id is -1.
            ssRow.ImportedOperatingSystemVersion = FilerDS.Filer.FindByFilerID(sdsSS.PrimaryFilerID).ONTAPVersion
            PM.StorageSystem.AddStorageSystemRow(ssRow)

            ' Each FilerRow becomes one controller; on import, more than one controller under a
            ' storage system marks it clustered.
            For Each sdsFiler As FilerDataSet.FilerRow In sdsSS.GetFilerRows
                Dim ctrRow As PortableModel.ControllerRow
                ctrRow = PM.Controller.NewControllerRow()
                ctrRow.Name = sdsFiler.Hostname
                ctrRow.StorageSystemId = ssRow.StorageSystemId
                ' Left null when absent; the import side checks IsImportedSerialNumberNull before
                ' copying it back.
                If Not sdsFiler.IsSerialNumberNull Then ctrRow.ImportedSerialNumber = sdsFiler.SerialNumber
                PM.Controller.AddControllerRow(ctrRow)
                For Each sdsAggr As FilerDataSet.AggregateRow In sdsFiler.GetAggregateRows
                    Dim aggrRow As PortableModel.AggregateRow
                    aggrRow = PM.Aggregate.NewAggregateRow()
                    aggrRow.ControllerId = ctrRow.ControllerId
                    aggrRow.Name = sdsAggr.Name
                    aggrRow.SnapReserve = sdsAggr.SnapReserve
                    ' Options and status are serialized as text lists that
                    ' SetAggrCommaDelimitedOptions and SetAggrCommaDelimitedStatus parse back on
                    ' import.
                    aggrRow.CommaDelimitedOptions = GetAggrCommaDelimitedOptions(sdsAggr)
                    aggrRow.CommaDelimitedStatus = GetAggrCommaDelimitedStatus(sdsAggr)
                    PM.Aggregate.AddAggregateRow(aggrRow)

                    ' Only flex vols are exported as volumes, each under the aggregate that owns
                    ' it.
                    For Each sdsFlexVol As FilerDataSet.FlexVolRow In sdsAggr.GetFlexVolRows
                        Dim volRow As PortableModel.VolumeRow
                        volRow = PM.Volume.NewVolumeRow()
                        volRow.AggregateId = aggrRow.AggregateId
                        volRow.Name = sdsFlexVol.Name
                        volRow.SecurityStyle = sdsFlexVol.SecurityStyle
                        ' Converted from a fraction to a percent for this column; the import side
                        ' divides it by 100 before storing it back.
                        volRow.SnapReserve_Pct = sdsFlexVol.SnapReserve * 100
                        ' GetSizeInBytes scales the value WAFL.ConvertSize gives for unit "MB" to
                        ' bytes, and that number is stored here.
                        volRow.ProvisionedSize_Bytes = GetSizeInBytes(sdsFlexVol.Size, sdsFlexVol.Unit)
                        volRow.CommaDelimitedOptions = GetVolCommaDelimitedOptions(sdsFlexVol)
                        volRow.CommaDelimitedStatus = GetVolCommaDelimitedStatus(sdsFlexVol)
                        volRow.CommaDelimitedSnapshotAutoDeleteSettings = GetVolCommaDelimitedSnapshotAutoDeleteSettings(sdsFlexVol)
                        volRow.CommaDelimitedVolAutoSizeSettings = GetVolCommaDelimitedVolAutoSizeSettings(sdsFlexVol)
                        PM.Volume.AddVolumeRow(volRow)

                        ' LUNs are exported only through their qtree, and each LUN row carries
                        ' both QtreeId and VolumeId so the import can reach it from either parent.
                        For Each sdsQtree As FilerDataSet.QtreeRow In sdsFlexVol.GetQtreeRows
                            Dim qtRow As PortableModel.QtreeRow
                            qtRow = PM.Qtree.NewQtreeRow
                            qtRow.VolumeId = volRow.VolumeId
                            qtRow.Name = sdsQtree.Name
                            qtRow.SecurityStyle = sdsQtree.SecurityStyle
                            PM.Qtree.AddQtreeRow(qtRow)

                            For Each sdsLUN As FilerDataSet.LUNRow In sdsQtree.GetLUNRows
                                Dim lunRow As PortableModel.LunRow
                                lunRow = PM.Lun.NewLunRow
                                lunRow.QtreeId = qtRow.QtreeId
                                lunRow.VolumeId = volRow.VolumeId
                                lunRow.FullPath = sdsLUN.expFullPath
                                lunRow.SpaceReservationIsEnabled = sdsLUN.Reserved
                                lunRow.Size_Bytes = GetSizeInBytes(sdsLUN.Size, sdsLUN.Unit)
                                PM.Lun.AddLunRow(lunRow)
                            Next
                        Next

                    Next

                    ' Raid groups get numbers 0, 1, 2, ... in the order GetRaidGroupRows returns
                    ' them, not from any stored number, and no disk drive rows are written for
                    ' them.
                    Dim rgcount As Integer = 0
                    For Each sdsRG As FilerDataSet.RaidGroupRow In sdsAggr.GetRaidGroupRows
                        Dim rgRow As PortableModel.RaidGroupRow
                        rgRow = PM.RaidGroup.NewRaidGroupRow()
                        rgRow.AggregateId = aggrRow.AggregateId
                        rgRow.RaidGroupNumber = rgcount
                        PM.RaidGroup.AddRaidGroupRow(rgRow)
                        rgcount += 1
                    Next

                Next
            Next

            ' Shelves hang off the storage system rather than a controller, matching how
            ' ClonePortableModel rebuilds them per cluster.
            For Each sdsDiskShelf As FilerDataSet.DiskShelfRow In sdsSS.GetDiskShelfRows
                Dim shelfRow As PortableModel.ShelfRow
                shelfRow = PM.Shelf.NewShelfRow
                shelfRow.StorageSystemId = ssRow.StorageSystemId
                ' -1 is kept when the shelf model is null or has no ShelfName match in the shelf
                ' table.
                Dim dm_shelf_id As Integer = -1
                If Not sdsDiskShelf.IsShelfModelNull Then
                    ' Looks up the shelf table by name with a Select filter and, when found, takes
                    ' ShelfId from the first match.
                    If SynergyDataManager.getInstance.getDataManagerBasics().Shelf.Select("ShelfName = '" + sdsDiskShelf.ShelfModel + "'").Length > 0 Then
                        dm_shelf_id = SynergyDataManager.getInstance.getDataManagerBasics().Shelf.Select("ShelfName = '" + sdsDiskShelf.ShelfModel + "'")(0).Item("ShelfId")
                    End If

                    shelfRow.ImportedModelIdentifier = sdsDiskShelf.ShelfModel
                End If
                shelfRow.DM_ShelfId = dm_shelf_id
                ' Location is written as "Cabinet:CabinetSlot", for example cabinet 1 slot 3 gives
                ' "1:3"; ClonePortableModel splits on ":" and needs exactly two numeric parts to
                ' restore both values.
                shelfRow.ImportedLocation = sdsDiskShelf.Cabinet & ":" & sdsDiskShelf.CabinetSlot
                ' The shelf's disk count is exported as its drive slot count.
                shelfRow.DriveSlotCount = sdsDiskShelf.Disks

                PM.Shelf.AddShelfRow(shelfRow)

            Next
        Next


        Return PM

    End Function

    ''' <summary>
    ''' Builds "key=value," pairs only for non-null columns, leaving a trailing comma; with RGSize
    ''' 16 and RAIDType "raid_dp" the result is "RaidSize=16,RaidType=raid_dp,". The parser drops
    ''' the empty piece after the last comma because it has no "=". CStr on a Boolean gives "True"
    ''' or "False", which CBool reads back.
    ''' </summary>
    Private Function GetAggrCommaDelimitedOptions(ByVal drAggregate As FilerDataSet.AggregateRow) As String
        Dim comadelimitedoptions As String = ""

        If Not drAggregate.IsRGSizeNull Then comadelimitedoptions += "RaidSize=" + CStr(drAggregate.RGSize) + ","
        If Not drAggregate.IsRAIDTypeNull Then comadelimitedoptions += "RaidType=" + drAggregate.RAIDType + ","
        If Not drAggregate.IsSyncMirroredNull Then comadelimitedoptions += "SyncMirrored=" + CStr(drAggregate.SyncMirrored) + ","
        If Not drAggregate.IsSnapLockNull Then comadelimitedoptions += "SnapLock=" + drAggregate.SnapLock + ","

        Return comadelimitedoptions
    End Function

    ''' <summary>
    ''' Writes the raid type, a comma, then "aggr" only for the root aggregate, so the result is
    ''' "raid4,aggr" or "raid4,"; SetAggrCommaDelimitedStatus needs exactly these two
    ''' comma-separated parts.
    ''' </summary>
    Private Function GetAggrCommaDelimitedStatus(ByVal drAggregate As FilerDataSet.AggregateRow) As String
        Dim commadelimitedoptionstatus As String = ""

        If Not drAggregate.IsRAIDTypeNull Then commadelimitedoptionstatus += drAggregate.RAIDType
        commadelimitedoptionstatus += ","
        If drAggregate.RootAggr Then
            commadelimitedoptionstatus += "aggr"
        End If

        Return commadelimitedoptionstatus
    End Function

    ''' <summary>
    ''' Every key is always written with "on" or "off" when its column is set. For a null column
    ''' the key is left out.
    ''' </summary>
    Private Function GetVolCommaDelimitedOptions(ByVal drFlexVol As FilerDataSet.FlexVolRow) As String
        Dim comadelimitedoptions As String = ""

        comadelimitedoptions += "No_ATime_Update="
        ' A null No_ATime_Update is written as "off", unlike the other flags, which write no value
        ' when null.
        If Not drFlexVol.IsNoATimeUpdateNull AndAlso drFlexVol.NoATimeUpdate Then
            comadelimitedoptions += "on,"
        Else
            comadelimitedoptions += "off,"
        End If

        If Not drFlexVol.IsNoSnapNull Then
            comadelimitedoptions += "NoSnap="
            If drFlexVol.NoSnap Then
                comadelimitedoptions += "on,"
            Else
                comadelimitedoptions += "off,"
            End If
        End If

        If Not drFlexVol.IsNoSnapDirNull Then
            comadelimitedoptions += "NoSnapDir="
            If drFlexVol.NoSnapDir Then
                comadelimitedoptions += "on,"
            Else
                comadelimitedoptions += "off,"
            End If
        End If

        If Not drFlexVol.IsCreateUcodeNull Then
            comadelimitedoptions += "Create_Ucode="
            If drFlexVol.CreateUcode Then
                comadelimitedoptions += "on,"
            Else
                comadelimitedoptions += "off,"
            End If
        End If

        If Not drFlexVol.IsConvertUcodeNull Then
            comadelimitedoptions += "Convert_Ucode="
            If drFlexVol.ConvertUcode Then
                comadelimitedoptions += "on,"
            Else
                comadelimitedoptions += "off,"
            End If
        End If

        If Not drFlexVol.IsNVFailNull Then
            comadelimitedoptions += "NVFail="
            If drFlexVol.NVFail Then
                comadelimitedoptions += "on,"
            Else
                comadelimitedoptions += "off,"
            End If
        End If

        Return comadelimitedoptions

    End Function

    ''' <summary>
    ''' Values are written raw, so a value containing "," or "=" would be split apart by the parser,
    ''' which splits on both characters.
    ''' </summary>
    Private Function GetVolCommaDelimitedStatus(ByVal drFlexVol As FilerDataSet.FlexVolRow) As String
        Dim comadelimitedstatus As String = ""

        ' SecurityStyle is also stored in the volume row's own column, and on import this entry,
        ' when present, overwrites that column.
        If Not drFlexVol.IsSecurityStyleNull Then comadelimitedstatus += "SecurityStyle=" + drFlexVol.SecurityStyle + ","
        ' AutoSize and SIS go through CStr, giving "True"/"False", which
        ' SetVolCommaDelimitedStatus converts back with CBool.
        If Not drFlexVol.IsAutoSizeNull Then comadelimitedstatus += "AutoSize=" + CStr(drFlexVol.AutoSize) + ","
        If Not drFlexVol.IsSISNull Then comadelimitedstatus += "SIS=" + CStr(drFlexVol.SIS) + ","
        If Not drFlexVol.IsSIS_ScheduleNull Then comadelimitedstatus += "SIS_Schedule=" + drFlexVol.SIS_Schedule + ","

        Return comadelimitedstatus

    End Function
    ''' <summary>
    ''' Produces "Commitment=...,Trigger=...,DeleteOrder=...," with only the non-null columns,
    ''' matching the keys SetVolCommaDelimitedSnapshotAutoDeleteSettings accepts case-insensitively.
    ''' </summary>
    Private Function GetVolCommaDelimitedSnapshotAutoDeleteSettings(ByVal drFlexVol As FilerDataSet.FlexVolRow) As String
        Dim comadelimitedsnapshotautodeletesettings As String = ""

        If Not drFlexVol.IsCommitmentNull Then comadelimitedsnapshotautodeletesettings += "Commitment=" + drFlexVol.Commitment + ","
        If Not drFlexVol.IsTriggerNull Then comadelimitedsnapshotautodeletesettings += "Trigger=" + drFlexVol.Trigger + ","
        If Not drFlexVol.IsDeleteOrderNull Then comadelimitedsnapshotautodeletesettings += "DeleteOrder=" + drFlexVol.DeleteOrder + ","

        Return comadelimitedsnapshotautodeletesettings
    End Function

    ''' <summary>
    ''' Produces the four autogrow settings as "key=value," pairs for non-null columns, read back by
    ''' SetVolCommaDelimitedVolAutoSizeSettings.
    ''' </summary>
    Private Function GetVolCommaDelimitedVolAutoSizeSettings(ByVal drFlexVol As FilerDataSet.FlexVolRow) As String
        Dim comadelimitedvolautosizesettings As String = ""

        If Not drFlexVol.IsVolumeAutoGrowMaxNull Then comadelimitedvolautosizesettings += "VolumeAutoGrowMax=" + drFlexVol.VolumeAutoGrowMax + ","
        ' The space before "=" ends up in the key, and the parser's Trim on the key removes it, so
        ' "VolumeAutoGrowMaxUnit " still matches "volumeautogrowmaxunit".
        If Not drFlexVol.IsVolumeAutoGrowMaxUnitNull Then comadelimitedvolautosizesettings += "VolumeAutoGrowMaxUnit =" + drFlexVol.VolumeAutoGrowMaxUnit + ","
        If Not drFlexVol.IsVolumeAutoGrowIncrementNull Then comadelimitedvolautosizesettings += "VolumeAutoGrowIncrement=" + drFlexVol.VolumeAutoGrowIncrement + ","
        If Not drFlexVol.IsVolumeAutoGrowIncrementUnitNull Then comadelimitedvolautosizesettings += "VolumeAutoGrowIncrementUnit=" + drFlexVol.VolumeAutoGrowIncrementUnit + ","

        Return comadelimitedvolautosizesettings
    End Function

    ''' <summary>
    ''' Delegates to WAFL.ConvertSize with target unit "MB" and scales that result to bytes.
    ''' </summary>
    Private Function GetSizeInBytes(ByVal Size As Long, ByVal Unit As String) As Long
        Dim sizeInBytes As Long
        Dim sizeInMB As Long
        sizeInMB = WAFL.ConvertSize(Size, Unit, "MB")
        sizeInBytes = sizeInMB * 1024 * 1024

        Return sizeInBytes
    End Function


    ''' <summary>
    ''' Rebuilds filerds rows from pmSource in this order: storage system, controllers with IP
    ''' space, ports and vfiler0, then aggregates, volumes, qtrees, LUNs and raid group disk
    ''' tallies, then shelves and disk allocations. It returns False when a storage system has no
    ''' controllers, a required name is missing, the version fails the check, the user declines an
    ''' unsupported model, or a controller name already exists. Rows added before such a return stay
    ''' in filerds. Nothing input returns True with no rows added.
    ''' </summary>
    Public Function ClonePortableModel(ByVal pmSource As PortableModel, ByRef filerds As FilerDataSet, Optional ByVal isImportedFromASUP As Boolean = False) As Boolean
        ' Reset for each storage system; the controller with count 0 becomes the primary and adds
        ' the storage system row.
        Dim controller_count As Integer = 0
        Dim volCount As Integer = 1
        Dim qCount As Integer = 1
        Dim drNode As FilerDataSet.FilerRow = Nothing
        Dim drCluster As FilerDataSet.StorageSystemRow = Nothing
        Dim drLUN As FilerDataSet.LUNRow = Nothing
        Dim drRG As FilerDataSet.RaidGroupRow = Nothing

        If pmSource Is Nothing Then
            Return True
        End If


        Dim drAggregate As FilerDataSet.AggregateRow

        ' diskCount is reset per aggregate and counts typed disks across all of that aggregate's
        ' raid groups; currentDiskType is reused by both the raid group loop and the shelf loop.
        Dim diskCount As Integer = 0
        Dim diskType As String = ""
        Dim currentDiskType As String = ""

        ' One helper over filerds serves the hostname check, IP space, vfiler0 and disk allocation
        ' calls for the whole import.
        Dim dbH As New DBHelper(filerds)
        For Each pmss As PortableModel.StorageSystemRow In pmSource.StorageSystem
            ' A storage system without controllers ends the import with False and no message.
            If pmss.GetControllerRows.Length = 0 Then
                Return False
            End If
            Dim platformName As String
            ' Name precedence: the linked PlatformModel row, then the imported model text, and the
            ' import aborts when neither is present.
            If Not pmss.PlatformModel Is Nothing Then
                platformName = pmss.PlatformModel.Name
            ElseIf Not pmss.IsImportedModelNull Then
                platformName = pmss.ImportedModel
            Else
                AbortImporting("Filer model name")
                Return False
            End If

            Dim ontap_version As String
            ' Only an id above zero is looked up, so the -1 written on export falls through to the
            ' imported version text, then to DefaultONTAPVersion; the lookup reads the first match
            ' and expects the id to exist.
            If pmss.DM_OSId > 0 Then
                ontap_version = SynergyDataManager.getInstance.getDataManagerBasics().BoundPlatformOS.Select("OSID = " + pmss.DM_OSId.ToString)(0)("Version").ToString
            ElseIf Not pmss.IsImportedOperatingSystemVersionNull Then
                ontap_version = pmss.ImportedOperatingSystemVersion
            Else
                ontap_version = DefaultONTAPVersion
            End If
            ' Any version failing ASPEN_Util's check against "7.0" stops the import with a message
            ' and returns False.
            If Not ASPEN_Util.isValidONTAPVersion(ontap_version, "7.0", True) Then
                MsgBox("ASUP information can not be imported. SDS only support ONTAP 7.0 and later versions. System is too old to be supported in SDS!")
                Return False
            End If

            ' The new row is not added to the table yet; that happens when the first controller is
            ' processed, so PrimaryFilerID is known by then.
            drCluster = filerds.StorageSystem.NewStorageSystemRow
            controller_count = 0
            drCluster.ClusterName = ""
            drCluster.ONTAPVersion = ontap_version

            ' The stripped name is tried first; if the platform list lacks it and the user answers
            ' Yes, the original unstripped name is kept, and No ends the import.
            drCluster.Model = ConvertToSDSModelName(platformName)
            Dim res As MsgBoxResult
            If SynergyDataManager.getInstance.getGaldaLorPlatform(drCluster.Model) Is Nothing Then
                res = MsgBox(drCluster.Model + " is not supported in Storage Design Studio. Do you still want to continue?", MsgBoxStyle.YesNo, "Model Not Supported")
                If res = MsgBoxResult.Yes Then
                    drCluster.Model = platformName
                Else
                    Return False
                End If
            End If

            ' Clustered is decided once from the controller count and copied to every filer row
            ' below.
            If pmss.GetControllerRows.Length > 1 Then
                drCluster.Clustered = True
            Else
                drCluster.Clustered = False
            End If

            For Each pmFiler As PortableModel.ControllerRow In pmss.GetControllerRows
                drNode = filerds.Filer.NewFilerRow
                drNode.ClusterID = drCluster.ClusterID
                ' Unnamed controllers get "filer_" plus three characters of a new GUID starting at
                ' its second character, so "3f2a9c..." gives "filer_f2a"; these generated names
                ' skip the duplicate check.
                If pmFiler.Name Is Nothing Or pmFiler.Name = "" Then
                    drNode.Hostname = "filer_" & Guid.NewGuid.ToString.Substring(1, 3)
                Else
                    ' A named controller whose hostname already exists in filerds stops the whole
                    ' import with False.
                    If dbH.GetFilerRowbyHostname(pmFiler.Name) IsNot Nothing Then
                        MsgBox("A same controller name already exists in project. ASUP importing stopped!", , "Controller Name Exists")
                        Return False
                    End If
                    drNode.Hostname = pmFiler.Name
                End If
                drNode.Model = drCluster.Model
                drNode.ONTAPVersion = drCluster.ONTAPVersion

                If Not pmFiler.IsImportedSerialNumberNull Then
                    drNode.SerialNumber = pmFiler.ImportedSerialNumber
                End If

                ' With isImportedFromASUP, every row created below is flagged as existing in the
                ' same way.
                If isImportedFromASUP Then
                    drNode.ExistingObject = True
                End If

                drNode.CabinetSlot = 18 ' SDS Utility is used to create field controller
                drNode.Clustered = drCluster.Clustered
                drNode.SoftwareDiskOwnership = False

                ' The first controller names the cluster, becomes the primary with partner -1, and
                ' causes the storage system row to be added. Each later controller appends "/" and
                ' its hostname and replaces the partner, so "a" then "b" gives "a/b", primary a
                ' and partner b.
                If controller_count = 0 Then
                    drCluster.ClusterName = drNode.Hostname
                    drCluster.PrimaryFilerID = drNode.FilerID
                    drCluster.PartnerFilerID = -1
                    filerds.StorageSystem.AddStorageSystemRow(drCluster)
                Else
                    ' The row is already in the table at this point, so the later changes go
                    ' through BeginEdit and EndEdit.
                    drCluster.BeginEdit()
                    drCluster.ClusterName = drCluster.ClusterName + "/" + drNode.Hostname
                    drCluster.PartnerFilerID = drNode.FilerID
                    drCluster.EndEdit()
                End If
                drNode.StorageSystemRow = drCluster

                ' The filer row must be in the table before the helpers below run, since they key
                ' their rows by FilerID; the default IP space must exist before makeEthernetPort
                ' reads its id for each interface.
                filerds.Filer.AddFilerRow(drNode)
                dbH.MakeDefaultIPSpace(drNode)
                makeEthernetPort(filerds, drNode)
                makeFCPort(filerds, drNode)
                dbH.MakeVfiler0(drNode)

                'Disks
                Dim diskPartnumber As String
                ' diskPartnumber holds the first typed disk's type for this aggregate and is
                ' compared against every later disk to detect mixed types.
                For Each pmAggr As PortableModel.AggregateRow In pmFiler.GetAggregateRows
                    drAggregate = filerds.Aggregate.NewAggregateRow()
                    diskPartnumber = String.Empty
                    diskCount = 0
                    drAggregate.FilerID = drNode.FilerID
                    ' A missing aggregate name shows a message and ends the import with False.
                    If pmAggr.IsNameNull() Then
                        AbortImporting("Aggregate name")
                        Return False
                    End If
                    drAggregate.Name = pmAggr.Name
                    ' Both strings can set RAIDType, and because the status string is applied
                    ' second, its raid type overrides the one from the options.
                    If Not pmAggr.IsCommaDelimitedOptionsNull Then
                        SetAggrCommaDelimitedOptions(drAggregate, pmAggr.CommaDelimitedOptions)
                    End If
                    If Not pmAggr.IsCommaDelimitedStatusNull Then
                        SetAggrCommaDelimitedStatus(drAggregate, pmAggr.CommaDelimitedStatus)
                    End If
                    If isImportedFromASUP Then
                        drAggregate.ExistingObject = True
                    End If
                    filerds.Aggregate.AddAggregateRow(drAggregate)

                    For Each pmVol As PortableModel.VolumeRow In pmAggr.GetVolumeRows
                        Dim drFlexVol As FilerDataSet.FlexVolRow
                        drFlexVol = filerds.FlexVol.NewFlexVolRow()
                        drFlexVol.AggregateID = drAggregate.AggregateID
                        drFlexVol.FilerID = drAggregate.FilerID
                        drFlexVol.AutoSize = False ' set it to false, default true if not set to false
                        ' Volumes are placed on the filer's vfiler0, which MakeVfiler0 created for
                        ' this controller above.
                        drFlexVol.vFilerID = dbH.GetVfiler0ID(drAggregate.FilerID)
                        ' An empty volume name shows a message and ends the import with False.
                        If pmVol.Name = "" Then
                            AbortImporting("Volume name")
                            Return False
                        End If
                        drFlexVol.Name = pmVol.Name
                        If Not pmVol.IsSecurityStyleNull Then
                            drFlexVol.SecurityStyle = pmVol.SecurityStyle
                        End If
                        If Not pmVol.IsSnapReserve_PctNull Then
                            ' Converts the percent to a fraction, for example 20 becomes 0.2.
                            drFlexVol.SnapReserve = pmVol.SnapReserve_Pct / 100
                        End If

                        ' Size defaults to zero; getContainerSize fills Size and Unit by reference
                        ' only when the model has a provisioned size.
                        drFlexVol.Size = 0
                        If Not pmVol.IsProvisionedSize_BytesNull Then
                            getContainerSize(pmVol.ProvisionedSize_Bytes, drFlexVol.Size, drFlexVol.Unit)
                        End If
                        If Not pmVol.IsCommaDelimitedOptionsNull Then
                            SetVolCommaDelimitedOptions(drFlexVol, pmVol.CommaDelimitedOptions)
                        End If
                        If Not pmVol.IsCommaDelimitedStatusNull Then
                            ' The status string can overwrite the AutoSize value set to False
                            ' above through its "AutoSize=" entry.
                            SetVolCommaDelimitedStatus(drFlexVol, pmVol.CommaDelimitedStatus)
                        End If
                        If Not pmVol.IsCommaDelimitedSnapshotAutoDeleteSettingsNull Then
                            SetVolCommaDelimitedSnapshotAutoDeleteSettings(drFlexVol, pmVol.CommaDelimitedSnapshotAutoDeleteSettings)
                        End If
                        If Not pmVol.IsCommaDelimitedVolAutoSizeSettingsNull Then
                            SetVolCommaDelimitedVolAutoSizeSettings(drFlexVol, pmVol.CommaDelimitedVolAutoSizeSettings)
                        End If
                        If isImportedFromASUP Then
                            drFlexVol.ExistingObject = True
                        End If
                        filerds.FlexVol.AddFlexVolRow(drFlexVol)

                        For Each pmQtree As PortableModel.QtreeRow In pmVol.GetQtreeRows
                            Dim drQtree As FilerDataSet.QtreeRow
                            drQtree = filerds.Qtree.NewQtreeRow()

                            drQtree.FilerID = drFlexVol.FilerID
                            drQtree.VolumeID = drFlexVol.FlexVolID
                            ' A qtree with a null name shows a message and ends the import with
                            ' False.
                            If pmQtree.IsNameNull() Then
                                AbortImporting("Qtree name")
                                Return False
                            End If
                            drQtree.Name = pmQtree.Name
                            If Not pmQtree.IsSecurityStyleNull Then
                                drQtree.SecurityStyle = pmQtree.SecurityStyle
                            End If
                            If isImportedFromASUP Then
                                drQtree.ExistingObject = True
                            End If
                            filerds.Qtree.AddQtreeRow(drQtree)

                            ' LUNs reached through their qtree get that qtree's id; LUNs with no
                            ' qtree are handled in the volume-level pass below.
                            For Each pmLun As PortableModel.LunRow In pmQtree.GetLunRows
                                drLUN = filerds.LUN.NewLUNRow
                                drLUN.FilerID = drFlexVol.FilerID
                                drLUN.VolumeID = drFlexVol.FlexVolID
                                drLUN.QtreeID = drQtree.QtreeID
                                ' The LUN name is the last path segment with braces removed, taken
                                ' from the full path by convertLUNName.
                                drLUN.Name = convertLUNName(pmLun.FullPath)
                                drLUN.PresetValue = "iGroup"
                                If Not pmLun.IsMultiProtocolTypeNull Then
                                    drLUN.Type = pmLun.MultiProtocolType
                                End If

                                If Not pmLun.IsSpaceReservationIsEnabledNull Then
                                    drLUN.Reserved = pmLun.SpaceReservationIsEnabled
                                End If

                                'The lun size value will be coming from Online ASUP file
                                If Not pmLun.IsSize_BytesNull Then
                                    getContainerSize(pmLun.Size_Bytes, drLUN.Size, drLUN.Unit)
                                End If
                                If isImportedFromASUP Then
                                    drLUN.ExistingObject = True
                                End If
                                filerds.LUN.AddLUNRow(drLUN)
                                qCount += 1
                            Next
                        Next
                        Dim _ctr As Object = pmVol.GetLunRows.Length
                        ' The volume's LUN list also contains qtree LUNs already created above;
                        ' those are skipped by their QtreeRow so each LUN is added only once.
                        For Each pmLunRow As PortableModel.LunRow In pmVol.GetLunRows
                            If pmLunRow.QtreeRow IsNot Nothing Then
                                Continue For
                            End If
                            drLUN = filerds.LUN.NewLUNRow
                            drLUN.FilerID = drFlexVol.FilerID
                            drLUN.VolumeID = drFlexVol.FlexVolID
                            drLUN.Name = convertLUNName(pmLunRow.FullPath)
                            drLUN.PresetValue = "iGroup"
                            If Not pmLunRow.IsMultiProtocolTypeNull Then
                                drLUN.Type = pmLunRow.MultiProtocolType
                            End If

                            If Not pmLunRow.IsSpaceReservationIsEnabledNull Then
                                drLUN.Reserved = pmLunRow.SpaceReservationIsEnabled
                            End If

                            'The lun size value will be coming from Online ASUP file
                            If Not pmLunRow.IsSize_BytesNull Then
                                getContainerSize(pmLunRow.Size_Bytes, drLUN.Size, drLUN.Unit)
                            End If
                            If isImportedFromASUP Then
                                drLUN.ExistingObject = True
                            End If
                            filerds.LUN.AddLUNRow(drLUN)
                            qCount += 1
                        Next
                    Next
                    ' Each raid group's RGSize is its number of disk drive rows, so a group with
                    ' no disk rows gets size 0.
                    For Each pmRG As PortableModel.RaidGroupRow In pmAggr.GetRaidGroupRows
                        drRG = filerds.RaidGroup.NewRaidGroupRow
                        drRG.AggregateID = drAggregate.AggregateID
                        If isImportedFromASUP Then
                            drRG.ExistingObject = True
                        End If
                        drRG.RGSize = pmRG.GetDiskDriveRows.Length
                        filerds.RaidGroup.AddRaidGroupRow(drRG)
                        For Each dd As PortableModel.DiskDriveRow In pmRG.GetDiskDriveRows
                            ' Disks whose type cannot be resolved are skipped: they count toward
                            ' RGSize but not toward diskCount or any RaidGroupDisks row.
                            currentDiskType = getDiskType(dd)
                            If currentDiskType.Length = 0 Then
                                Continue For
                            End If
                            ' The case-insensitive comparison against the first disk's type sets
                            ' AdvRGLayout once types differ, for example "500ATA" then "750ATA";
                            ' once set it stays True for the aggregate.
                            If Not drAggregate.AdvRGLayout AndAlso diskPartnumber.Length > 0 AndAlso diskPartnumber.ToUpper <> currentDiskType.ToUpper Then
                                drAggregate.AdvRGLayout = True
                            End If

                            ' RaidGroupDisks keeps one row per raid group and disk type: an
                            ' existing row's count is incremented, otherwise a row with count 1 is
                            ' created.
                            Dim drufRGDisk() As FilerDataSet.RaidGroupDisksRow = filerds.RaidGroupDisks.Select("RAIDGroupID=" & drRG.RAIDGroupID & " and disksize='" & currentDiskType & "'")
                            If drufRGDisk.Length = 1 Then
                                drufRGDisk(0).Disks += 1
                            Else
                                Dim rgDisk As FilerDataSet.RaidGroupDisksRow = filerds.RaidGroupDisks.NewRaidGroupDisksRow()
                                rgDisk.RAIDGroupID = drRG.RAIDGroupID
                                rgDisk.Disks = 1
                                rgDisk.DiskSize = currentDiskType
                                filerds.RaidGroupDisks.AddRaidGroupDisksRow(rgDisk)
                            End If

                            diskCount += 1
                            ' The first typed disk of the aggregate, in any of its raid groups,
                            ' fixes diskPartnumber.
                            If diskCount = 1 Then
                                diskPartnumber = currentDiskType
                            End If


                        Next
                    Next
                    ' Only single-type aggregates get DiskType and Disks set, for example two
                    ' groups of seven "500ATA" disks give "500ATA" and 14; mixed aggregates rely
                    ' on their RaidGroupDisks rows.
                    If Not drAggregate.AdvRGLayout Then
                        drAggregate.DiskType = diskPartnumber
                        drAggregate.Disks = diskCount
                    End If
                Next
                controller_count += 1
            Next

            ' Each shelf takes its disk type from its first disk row; shelves with no disks or an
            ' unresolvable type are skipped entirely.
            For Each pmDiskShelf As PortableModel.ShelfRow In pmss.GetShelfRows
                currentDiskType = String.Empty
                Dim drShelfBay As String

                If pmDiskShelf.GetDiskDriveRows.Length > 0 Then
                    Dim diskRow As PortableModel.DiskDriveRow = pmDiskShelf.GetDiskDriveRows(0)
                    currentDiskType = getDiskType(diskRow)
                    drShelfBay = diskRow.ShelfBay
                End If


                If currentDiskType.Length = 0 Then
                    Continue For
                End If
                Dim drDiskShelf As FilerDataSet.DiskShelfRow
                drDiskShelf = filerds.DiskShelf.NewDiskShelfRow()
                drDiskShelf.DiskType = currentDiskType
                ' The shelf model is chosen by substring, with "ATA" tested before "FC", so
                ' "750ATA" gets the AT shelf and "144FC15K" the FC shelf; other types leave
                ' ShelfModel and ShelfModuleType unset.
                If currentDiskType.Contains("ATA") Then
                    drDiskShelf.ShelfModel = "DS14 mk2 AT"
                    drDiskShelf.ShelfModuleType = "AT-FCX"
                ElseIf currentDiskType.Contains("FC") Then
                    drDiskShelf.ShelfModel = "DS14 mk4 FC"
                    drDiskShelf.ShelfModuleType = "ESH4"
                End If

                drDiskShelf.ClusterID = drCluster.ClusterID
                ' Cabinet 1 and slot 0 are defaults; "2:5" sets both, "2:x" keeps slot 0, and
                ' "1:2:3" keeps both defaults because it has three parts.
                drDiskShelf.CabinetSlot = 0
                drDiskShelf.Cabinet = 1
                drDiskShelf.Disks = pmDiskShelf.GetDiskDriveRows.Length

                If Not pmDiskShelf.IsImportedLocationNull Then
                    Dim locations() As String = pmDiskShelf.ImportedLocation.Split(CChar(":"))
                    If locations.Length = 2 Then
                        If IsNumeric(locations(0)) Then
                            drDiskShelf.Cabinet = CType(locations(0), UInt16)
                        End If
                        If IsNumeric(locations(1)) Then
                            drDiskShelf.CabinetSlot = CType(locations(1), UInt16)
                        End If
                    End If
                End If

                If isImportedFromASUP Then
                    drDiskShelf.Existing = True
                End If
                filerds.DiskShelf.AddDiskShelfRow(drDiskShelf)
                ' Each added shelf registers its disk type for the primary controller and, in a
                ' cluster, for the partner as well.
                dbH.AddDiskAllocationRow(currentDiskType, drCluster.PrimaryFilerID)
                If drCluster.Clustered Then
                    dbH.AddDiskAllocationRow(currentDiskType, drCluster.PartnerFilerID)
                End If
            Next
            ' Allocations are updated once per storage system, after all its shelves have been
            ' registered.
            dbH.UpdateDiskAllocations(drCluster.PrimaryFilerID)
            If drCluster.Clustered Then
                dbH.UpdateDiskAllocations(drCluster.PartnerFilerID)
            End If
            volCount += 1
        Next
        Return True
    End Function

    ''' <summary>
    ''' Splits on "," and then on "="; only pieces with exactly one "=" are used, keys are matched
    ''' trimmed and in lower case, and unknown keys are ignored. CInt and CBool throw on text they
    ''' cannot convert, such as "RaidSize=abc".
    ''' </summary>
    Private Sub SetAggrCommaDelimitedOptions(ByRef drAggregate As FilerDataSet.AggregateRow, ByVal aggrCommaDelimitedOptions As String)
        If aggrCommaDelimitedOptions <> "" Then
            Dim arrAggrCommaDelimitedOptions() As String = aggrCommaDelimitedOptions.Split(CChar(","))
            Dim singleOption As String
            For Each singleOption In arrAggrCommaDelimitedOptions
                If singleOption IsNot Nothing Then
                    Dim arrSingleOption() As String = singleOption.Split(CChar("="))
                    If arrSingleOption.Length = 2 Then
                        If arrSingleOption(0) IsNot Nothing AndAlso arrSingleOption(1) IsNot Nothing Then
                            Select Case arrSingleOption(0).ToLower.Trim
                                Case "raidsize"
                                    drAggregate.RGSize = CInt(arrSingleOption(1))
                                Case "raidtype"
                                    ' convertRaidType upper-cases the value and turns "raid_dp"
                                    ' into "RAID-DP", so "raid4" becomes "RAID4".
                                    drAggregate.RAIDType = convertRaidType(arrSingleOption(1))
                                Case "syncmirrored"
                                    drAggregate.SyncMirrored = CBool(arrSingleOption(1))
                                Case "snaplock"
                                    drAggregate.SnapLock = arrSingleOption(1)
                            End Select
                        End If
                    End If
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Accepts only the two-part form written by GetAggrCommaDelimitedStatus; "raid_dp,aggr" gives
    ''' RAID-DP with RootAggr True, "raid4," gives RootAggr False, and any other shape leaves the
    ''' row unchanged.
    ''' </summary>
    Private Sub SetAggrCommaDelimitedStatus(ByRef drAggregate As FilerDataSet.AggregateRow, ByVal aggrCommaDelimitedStatus As String)
        If aggrCommaDelimitedStatus <> "" Then
            Dim arrAggrCommaDelimitedStatus() As String = aggrCommaDelimitedStatus.Split(CChar(","))
            If arrAggrCommaDelimitedStatus.Length = 2 Then
                drAggregate.RAIDType = convertRaidType(arrAggrCommaDelimitedStatus(0))
                If arrAggrCommaDelimitedStatus(1).Trim = "aggr" Then
                    drAggregate.RootAggr = True
                Else
                    drAggregate.RootAggr = False
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' A flag is True only for the exact lower-case value "on"; any other text, including "On",
    ''' sets it False. It also accepts guarantee, try_first and fractional_reserve, which
    ''' GetVolCommaDelimitedOptions never writes.
    ''' </summary>
    Private Sub SetVolCommaDelimitedOptions(ByRef drVolume As FilerDataSet.FlexVolRow, ByVal volCommaDelimitedOptions As String)
        If volCommaDelimitedOptions <> "" Then
            Dim arrVolCommaDelimitedOptions() As String = volCommaDelimitedOptions.Split(CChar(","))
            Dim singleOption As String
            For Each singleOption In arrVolCommaDelimitedOptions
                If singleOption IsNot Nothing Then
                    Dim arrSingleOption() As String = singleOption.Split(CChar("="))
                    If arrSingleOption.Length = 2 Then
                        If arrSingleOption(0) IsNot Nothing AndAlso arrSingleOption(1) IsNot Nothing Then
                            Select Case arrSingleOption(0).ToLower.Trim
                                Case "no_atime_update"
                                    If arrSingleOption(1) = "on" Then
                                        drVolume.NoATimeUpdate = True
                                    Else
                                        drVolume.NoATimeUpdate = False
                                    End If
                                Case "nosnap"
                                    If arrSingleOption(1) = "on" Then
                                        drVolume.NoSnap = True
                                    Else
                                        drVolume.NoSnap = False
                                    End If
                                Case "nosnapdir"
                                    If arrSingleOption(1) = "on" Then
                                        drVolume.NoSnapDir = True
                                    Else
                                        drVolume.NoSnapDir = False
                                    End If
                                Case "create_ucode"
                                    If arrSingleOption(1) = "on" Then
                                        drVolume.CreateUcode = True
                                    Else
                                        drVolume.CreateUcode = False
                                    End If
                                Case "convert_ucode"
                                    If arrSingleOption(1) = "on" Then
                                        drVolume.ConvertUcode = True
                                    Else
                                        drVolume.ConvertUcode = False
                                    End If
                                Case "nvfail" 'nvfail option is no longer available for 7.3, its value is 0 or 1
                                    If arrSingleOption(1) = "on" Then
                                        drVolume.NVFail = True
                                    Else
                                        drVolume.NVFail = False
                                    End If
                                Case "guarantee"
                                    ' Any guarantee other than exactly "volume" is stored as
                                    ' "none".
                                    If arrSingleOption(1) = "volume" Then
                                        drVolume.Guarantee = "volume"
                                    Else
                                        drVolume.Guarantee = "none"
                                    End If
                                Case "try_first"
                                    drVolume.TryFirst = arrSingleOption(1)

                                Case "fractional_reserve"
                                    ' CDbl parses with the current culture, so the decimal
                                    ' separator in the value must match it.
                                    drVolume.FractionalReserve = CDbl(arrSingleOption(1))
                            End Select
                        End If
                    End If
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' SecurityStyle and SIS_Schedule are copied as text, while AutoSize and SIS go through CBool,
    ''' which accepts the "True"/"False" written on export and throws on other text.
    ''' </summary>
    Private Sub SetVolCommaDelimitedStatus(ByRef drVolume As FilerDataSet.FlexVolRow, ByVal volCommaDelimitedStatus As String)
        If volCommaDelimitedStatus <> "" Then
            Dim arrVolCommaDelimitedStatus() As String = volCommaDelimitedStatus.Split(CChar(","))
            Dim singleOption As String
            For Each singleOption In arrVolCommaDelimitedStatus
                If singleOption IsNot Nothing Then
                    Dim arrSingleOption() As String = singleOption.Split(CChar("="))
                    If arrSingleOption.Length = 2 Then
                        If arrSingleOption(0) IsNot Nothing AndAlso arrSingleOption(1) IsNot Nothing Then
                            Select Case arrSingleOption(0).ToLower.Trim
                                Case "securitystyle"
                                    drVolume.SecurityStyle = arrSingleOption(1)
                                Case "autosize"
                                    drVolume.AutoSize = CBool(arrSingleOption(1))
                                Case "sis"
                                    drVolume.SIS = CBool(arrSingleOption(1))
                                Case "sis_schedule"
                                    drVolume.SIS_Schedule = arrSingleOption(1)
                            End Select
                        End If
                    End If
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Copies commitment, trigger and delete order text unchanged; keys are matched
    ''' case-insensitively after Trim and unknown keys are ignored.
    ''' </summary>
    Private Sub SetVolCommaDelimitedSnapshotAutoDeleteSettings(ByRef drVolume As FilerDataSet.FlexVolRow, ByVal volCommaDelimitedSnapshotAutoDeleteSettings As String)
        If volCommaDelimitedSnapshotAutoDeleteSettings <> "" Then
            Dim arrVolCommaDelimitedSnapshotAutoDeleteSettings() As String = volCommaDelimitedSnapshotAutoDeleteSettings.Split(CChar(","))
            Dim singleOption As String
            For Each singleOption In arrVolCommaDelimitedSnapshotAutoDeleteSettings
                If singleOption IsNot Nothing Then
                    Dim arrSingleOption() As String = singleOption.Split(CChar("="))
                    If arrSingleOption.Length = 2 Then
                        If arrSingleOption(0) IsNot Nothing AndAlso arrSingleOption(1) IsNot Nothing Then
                            Select Case arrSingleOption(0).ToLower.Trim
                                Case "commitment"
                                    drVolume.Commitment = arrSingleOption(1)
                                Case "trigger"
                                    drVolume.Trigger = arrSingleOption(1)
                                Case "deleteorder"
                                    drVolume.DeleteOrder = arrSingleOption(1)
                            End Select
                        End If
                    End If
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Copies the autogrow values and units as text without any unit conversion.
    ''' </summary>
    Private Sub SetVolCommaDelimitedVolAutoSizeSettings(ByRef drVolume As FilerDataSet.FlexVolRow, ByVal volCommaDelimitedVolAutoSizeSettings As String)
        If volCommaDelimitedVolAutoSizeSettings <> "" Then
            Dim arrVolCommaDelimitedVolAutoSizeSettings() As String = volCommaDelimitedVolAutoSizeSettings.Split(CChar(","))
            Dim singleOption As String
            For Each singleOption In arrVolCommaDelimitedVolAutoSizeSettings
                If singleOption IsNot Nothing Then
                    Dim arrSingleOption() As String = singleOption.Split(CChar("="))
                    If arrSingleOption.Length = 2 Then
                        If arrSingleOption(0) IsNot Nothing AndAlso arrSingleOption(1) IsNot Nothing Then
                            Select Case arrSingleOption(0).ToLower.Trim
                                Case "volumeautogrowmax"
                                    drVolume.VolumeAutoGrowMax = arrSingleOption(1)
                                Case "volumeautogrowmaxunit"
                                    drVolume.VolumeAutoGrowMaxUnit = arrSingleOption(1)
                                Case "volumeautogrowincrement"
                                    drVolume.VolumeAutoGrowIncrement = arrSingleOption(1)
                                Case "volumeautogrowincrementunit"
                                    drVolume.VolumeAutoGrowIncrementUnit = arrSingleOption(1)
                            End Select
                        End If
                    End If
                End If
            Next
        End If
    End Sub


    ''' <summary>
    ''' Only shows the message titled with the missing item; every caller returns False itself right
    ''' after.
    ''' </summary>
    Private Sub AbortImporting(ByVal name As String)

        MsgBox(name + " is missing. " + "SDS can not import the information completely!", , name)
    End Sub

    ''' <summary>
    ''' Type precedence: the drive model's SDS name, then the part number table, then the part
    ''' description, and with no drive model the imported identifier. An empty string means unknown,
    ''' which callers use to skip the disk or shelf.
    ''' </summary>
    Private Function getDiskType(ByVal diskRow As PortableModel.DiskDriveRow)
        Dim diskType As String = String.Empty
        If Not diskRow.DriveModel Is Nothing Then
            If Not diskRow.DriveModel.IsSDS_DriveNameNull Then
                diskType = diskRow.DriveModel.SDS_DriveName
            Else
                diskType = getDiskTypeFromPartnumber(diskRow.DriveModel.PartNumber)
                If diskType.Length = 0 Then
                    diskType = diskRow.DriveModel.PartDescription
                End If
            End If
        ElseIf Not diskRow.IsImportedModelIdentifierNull Then
            diskType = diskRow.ImportedModelIdentifier
        End If

        Return diskType
    End Function

    ''' <summary>
    ''' Exact, case-sensitive match on the part number; any number not in the table yields an empty
    ''' string, so getDiskType falls back to the part description.
    ''' </summary>
    Private Function getDiskTypeFromPartnumber(ByVal partnumber As String)
        Dim diskType As String = ""


        Select Case partnumber
            Case "X280B"
                diskType = "250ATA"
            Case "X282B"
                diskType = "500ATA"
            Case "X283B"
                diskType = "750ATA"
            Case "X298A"
                diskType = "1000ATA"
            Case "X431A"
                diskType = "500ATA"
            Case "X432A"
                diskType = "750ATA"
            Case "X433A"
                diskType = "1000ATA"
            Case "X262A"
                diskType = "250ATA"
            Case "X266A"
                diskType = "320ATA"
            Case "X272A"
                diskType = "72FC10K"
            Case "X273A"
                diskType = "72FC15K"
            Case "X274B"
                diskType = "144FC10K"
            Case "X278A"
                diskType = "144FC15K"
        End Select


        Return diskType
    End Function

    ''' <summary>
    ''' Removes one trailing "HA", or else one trailing "C" or "c", so "X100HA" and "X100c" both
    ''' become "X100"; a lower-case "ha" is not removed.
    ''' </summary>
    Private Function ConvertToSDSModelName(ByVal PmModelName As String) As String
        Dim PmModelName_Length As Int32 = PmModelName.Length
        If PmModelName.EndsWith("HA") Then
            PmModelName = PmModelName.Remove(PmModelName_Length - 2, 2)
        ElseIf PmModelName.EndsWith("C") Or PmModelName.EndsWith("c") Then
            PmModelName = PmModelName.Remove(PmModelName_Length - 1, 1)
        End If

        Return PmModelName
    End Function

    ''' <summary>
    ''' Adds, for each of the platform's Ethernet ports, a FilerPort row and a NetworkInterface row
    ''' named "e0" plus the port letter, skipping names that already exist for this filer so
    ''' repeated calls add nothing. An unknown platform adds no ports.
    ''' </summary>
    Private Sub makeEthernetPort(ByVal filerDS As FilerDataSet, ByVal fdr As FilerDataSet.FilerRow)
        Dim platform As com.galdalor.pelnevan.synergy.dbapi20.DataManagerBasics.PlatformModelRow = SynergyDataManager.getInstance.getGaldaLorPlatform(fdr.Model)
        If platform Is Nothing Then Exit Sub
        Dim totalEPorts As Integer = platform.EthernetPortCount
        Dim dbH As DBHelper = New DBHelper(filerDS)
        For i As Integer = 1 To totalEPorts
            If filerDS.FilerPort.Select("PortName = '" + "e0" + ASPEN_Util.NumberTOPortLetter(i) + "' AND FilerID = " + CStr(fdr.FilerID)).Length = 0 Then filerDS.FilerPort.AddFilerPortRow(fdr, "e0" + ASPEN_Util.NumberTOPortLetter(i), "Ethernet", "", "", False, 0, Nothing)
            If filerDS.NetworkInterface.Select("Name = '" + "e0" + ASPEN_Util.NumberTOPortLetter(i) + "' AND FilerID = " + CStr(fdr.FilerID)).Length = 0 Then
                Dim networkInterface As FilerDataSet.NetworkInterfaceRow = filerDS.NetworkInterface.NewNetworkInterfaceRow
                networkInterface.Name = "e0" + ASPEN_Util.NumberTOPortLetter(i)
                ' Reads the id that MakeDefaultIPSpace created, which is why that call precedes
                ' this method in ClonePortableModel.
                networkInterface.IPSpaceID = dbH.GetDefaultIPSpaceID(fdr.FilerID)
                networkInterface.InterfaceType = 300
                networkInterface.VLANTag = -1
                networkInterface.vifID = -1
                networkInterface.FilerID = fdr.FilerID
                filerDS.NetworkInterface.AddNetworkInterfaceRow(networkInterface)
            End If
        Next
        ' Platform names matching the "FAS31*" pattern also get an "e0M" interface, which has no
        ' FilerPort row.
        If platform.Name Like "FAS31*" Then
            If filerDS.NetworkInterface.Select("Name = '" + "e0M" + "' AND FilerID = " + CStr(fdr.FilerID)).Length = 0 Then
                Dim networkInterface As FilerDataSet.NetworkInterfaceRow = filerDS.NetworkInterface.NewNetworkInterfaceRow
                networkInterface.Name = "e0M"
                networkInterface.IPSpaceID = dbH.GetDefaultIPSpaceID(fdr.FilerID)
                networkInterface.InterfaceType = 300
                networkInterface.VLANTag = -1
                networkInterface.vifID = -1
                networkInterface.FilerID = fdr.FilerID
                filerDS.NetworkInterface.AddNetworkInterfaceRow(networkInterface)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Declared without As, so it returns Object; callers assign the result straight into string
    ''' columns.
    ''' </summary>
    Private Function convertRaidType(ByVal raidtype As String)
        Dim result As String = raidtype.ToUpper
        If result = "RAID_DP" Then result = "RAID-DP"
        Return result
    End Function

    ''' <summary>
    ''' Paths of the form "/vol/v/l" or "/vol/v/q/l" split into 4 or 5 parts and keep only the last
    ''' one, so "/vol/vol1/q1/{lun0}" gives "lun0"; any other shape is returned unchanged, braces
    ''' included.
    ''' </summary>
    Private Function convertLUNName(ByVal lunFullpath As String) As String
        Dim result As String = lunFullpath
        If lunFullpath.StartsWith("/vol/") Then
            Dim arr_string() As String = lunFullpath.Split("/")
            If arr_string.Length = 4 Or arr_string.Length = 5 Then
                result = arr_string(arr_string.Length - 1)
                result = result.Replace("{", "")
                result = result.Replace("}", "")
            End If
        End If
        Return result
    End Function
    ''' <summary>
    ''' Adds the platform's FC ports as Initiator ports named "0" plus the port letter, skipping
    ''' names that already exist for this filer; unknown platforms get none.
    ''' </summary>
    Private Sub makeFCPort(ByVal filerDS As FilerDataSet, ByVal fdr As FilerDataSet.FilerRow)
        Dim platform As com.galdalor.pelnevan.synergy.dbapi20.DataManagerBasics.PlatformModelRow = SynergyDataManager.getInstance.getGaldaLorPlatform(fdr.Model)
        If platform Is Nothing Then Exit Sub
        Dim totalFCPorts As Integer = platform.FCPortCount
        Dim dbH As DBHelper = New DBHelper(filerDS)
        For i As Integer = 1 To totalFCPorts
            Dim _portName As String = "0" + ASPEN_Util.NumberTOPortLetter(i)
            Dim portrows() As FilerDataSet.FilerPortRow = CType(filerDS.FilerPort.Select("PortName = '" & _portName & "' and FilerID = " + CStr(fdr.FilerID)), FilerDataSet.FilerPortRow())
            If portrows.Length = 0 Then
                filerDS.FilerPort.AddFilerPortRow(fdr, _portName, "FC", "", "Initiator", False, 0, Nothing)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Divides by 1024 up to three times, moving to the next unit only while the value exceeds
    ''' 1024; 5,368,709,120 bytes gives 5,242,880, then 5120, then 5 with unit "GB". Each step is
    ''' stored in a Long and rounded, so 1,500,000 bytes becomes 1465 and then 1 with unit "MB". A
    ''' value of exactly 1024 stays in the smaller unit.
    ''' </summary>
    Private Sub getContainerSize(ByVal provisionedSize_Bytes As Long, ByRef size As Long, ByRef unit As String)
        Dim provSizeInKB As Double
        Dim provSizeInGB As Double
        Dim provSizeInTB As Double
        provSizeInKB = provisionedSize_Bytes / 1024
        size = provSizeInKB

        If size > 1024 Then
            provSizeInGB = size / 1024
            size = provSizeInGB

            If size > 1024 Then
                provSizeInTB = size / 1024
                size = provSizeInTB
                unit = "GB"
            Else
                unit = "MB"
            End If
        Else
            unit = "KB"
        End If


    End Sub

End Class
