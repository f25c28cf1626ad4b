Imports CalreRix.SDS_Globals
Imports CalreRix

''' <summary>
''' Goes through every aggregate and adds Error or Warning rows for four kinds of problem: a
''' sync-mirrored aggregate with too few disks for its RAID type, flexvol use above the capacity
''' warning setting or above 100%, an aggregate with no disks, and raid group disk entries that
''' match nothing defined. One DBHelper and one set of working variables are created before the loop
''' and reused for every aggregate, so any value that a branch might not overwrite has to be reset
''' on each pass. Every row is keyed by aggregate ID and host name, with "Aggregate" as its
''' category.
''' </summary>
Module ErrorCheck_Aggregates
    ''' <summary>
    ''' Aggregate Test Cases.
    ''' 1. aggregate has enough disk type defined for RAID type.
    ''' 2. aggregate has a DiskType and at least one disk defined.
    ''' 3. aggregate is full, according to threshold.
    ''' 4. aggregate disks are all the same in each raidGroupDisk.
    ''' </summary>
    ''' <param name="FilerDS"></param>
    ''' <param name="ErrDS"></param>
    Friend Sub Check_Aggrs(ByVal FilerDS As FilerDataSet, ByRef ErrDS As ErrorList)

        ' create everything that might be needed once
        Dim helper As New DBHelper(FilerDS)
        Dim hostname As String
        Dim ErrName As String
        Dim AggrType As String
        Dim AggrSize As Double
        Dim FlexVolSize As Double
        Dim AggrSizeKB As Long
        Dim msg As String
        Dim myASPEN_ErrWarn As New ASPEN_ErrWarn
        Dim calc_FlexVol_Size_used As Double
        Dim FlexVolTotalSizeGB As Double
        Dim AggrRows As FilerDataSet.AggregateRow
        Dim Hostid As Long
        myASPEN_ErrWarn.ObjectType = NodeType.Aggregate

        For Each AggrRows In FilerDS.Aggregate
            hostname = helper.GetHostnamebyFilerID(AggrRows.FilerID)
            ' Despite its name, Hostid holds the aggregate ID. It is the ID column of each row
            ' added below and the key passed to getNumberOfdisksInAggregate.
            Hostid = AggrRows.AggregateID
            'AggrId 
            ErrName = AggrRows.Name
            AggrType = "Aggregate"

            If AggrRows.HasErrors Then
                myASPEN_ErrWarn.Description = "Generic Row Error"
            End If

            If AggrRows.SyncMirrored = True Then
                ' Only sync-mirrored aggregates are checked. RAID4 needs at least 4 disks and
                ' RAID-DP at least 6, so a mirrored RAID-DP aggregate with 5 disks gets an Error.
                ' Other RAID types pass this check.
                If (AggrRows.RAIDType = "RAID4" And AggrRows.Disks < 4) Then
                    msg = "Aggregate " & AggrRows.Name & " does not have a enough disk type defined."
                    ErrDS.List.AddListRow(Hostid, msg, hostname, AggrType, ErrName, "Error")
                ElseIf (AggrRows.RAIDType = "RAID-DP" And AggrRows.Disks < 6) Then
                    msg = "Aggregate " & AggrRows.Name & " does not have a enough disk type defined."
                    ErrDS.List.AddListRow(Hostid, msg, hostname, AggrType, ErrName, "Error")
                End If
            End If

            Dim controllerONTAPVersion As String = helper.GetFilerRowbyHostname(hostname).ONTAPVersion

            Dim spaceCalc As New SpaceCalculator(FilerDS)
            ' A new SpaceCalculator is built for each aggregate. After this call,
            ' calc_FlexVol_Size_used holds the flexvol space used in this aggregate, in MB, and
            ' the ratio below is worked out from it.
            spaceCalc.GetFlexvolSpaceByAggr(AggrRows.AggregateID, FlexVolSize, calc_FlexVol_Size_used, AggrSize, "MB")
            'check for codes usage for newer ONTAP
            AggrSizeKB = spaceCalc.AggrUsableSize(AggrRows, "MB")
            If calc_FlexVol_Size_used > 0 Then
                ' For controllers that pass the "7.3" version test, used space is raised by 0.5%
                ' before dividing. For example, 900 used of 1000 usable gives 0.9045, against 0.9
                ' on the other branch. The result is a fraction of usable space, not a size in GB.
                If ASPEN_Util.isValidONTAPVersion(controllerONTAPVersion, "7.3", True) Then
                    'Snapmirror Destination with Asynchronous Mirror
                    FlexVolTotalSizeGB = (calc_FlexVol_Size_used * 1.005) / (AggrSizeKB)
                Else
                    ' With a usable size of zero and some space used, Double division gives
                    ' Infinity, which falls into the "100+% full" Error below.
                    FlexVolTotalSizeGB = (calc_FlexVol_Size_used) / (AggrSizeKB)
                End If
            Else
                'reset' the value since return is a referece, otherwise that the value from previous iteration.
                FlexVolTotalSizeGB = 0
            End If
            ' The setting is a percentage and becomes a fraction, so 85 becomes 0.85. Tracing the
            ' 0.9045 example: it is not above 1, but it is above 0.85, so it gets the Warning
            ' "85+% full".
            Dim WarningAggregateCapacity As Double = ASPEN_Util.getApplicationSetting("WarningAggregateCapacity") / 100
            ' A ratio of exactly 1 is not above 1, so it can only raise the Warning.
            If FlexVolTotalSizeGB > 1 Then
                msg = "Aggregate " & AggrRows.Name & " 100+% full."
                ErrDS.List.AddListRow(Hostid, msg, hostname, AggrType, ErrName, "Error")
            ElseIf FlexVolTotalSizeGB > WarningAggregateCapacity Then
                msg = "Aggregate " & AggrRows.Name & " " & (WarningAggregateCapacity * 100) & "+% full."
                ErrDS.List.AddListRow(Hostid, msg, hostname, AggrType, ErrName, "Warning")
            End If

            ' This check runs whether or not the aggregate is mirrored, so an empty mirrored
            ' aggregate can get both the disk-count Error and this one.
            If (helper.getNumberOfdisksInAggregate(Hostid, False) = 0) Then
                msg = "Aggregate " & AggrRows.Name & " does not have a disk defined."
                ErrDS.List.AddListRow(Hostid, msg, hostname, AggrType, ErrName, "Error")
            End If

            ' For non-LUN aggregates, every raid group disk entry needs a DiskAllocation row on
            ' the same filer whose diskType equals its DiskSize. Quotes are doubled so that the
            ' text can sit inside the Select filter. One Error is added per unmatched entry, so a
            ' DiskSize used in several raid groups is reported several times.
            If WAFL.GetDiskType(AggrRows.DiskType) <> "LUN" Then
                For Each q As FilerDataSet.RaidGroupRow In AggrRows.GetRaidGroupRows()
                    For Each d As FilerDataSet.RaidGroupDisksRow In q.GetRaidGroupDisksRows()
                        If FilerDS.DiskAllocation.Select("filerid=" & AggrRows.FilerID & " and diskType='" & Replace(d.DiskSize, "'", "''") & "'").Length = 0 Then
                            msg = "No " & d.DiskSize & " is allocated to the controller"
                            ErrDS.List.AddListRow(AggrRows.AggregateID, msg, hostname, AggrType, d.DiskSize, "Error")

                        End If
                    Next
                Next
            Else

                ' alreadyused makes each undefined LUN name be reported only once per aggregate.
                ' It is rebuilt for every aggregate, so the same name can be reported again under
                ' another aggregate.
                Dim alreadyused As New ArrayList

                For Each Rgrps As FilerDataSet.RaidGroupRow In AggrRows.GetRaidGroupRows()
                    For Each d As FilerDataSet.RaidGroupDisksRow In Rgrps.GetRaidGroupDisksRows()
                        ' The LUN lookup covers every VSeriesLUN row in the dataset and is not
                        ' limited to this aggregate's filer.
                        Dim lunrow = FilerDS.VSeriesLUN.Select("VSeriesLunName='" & Replace(d.DiskSize, "'", "''") & "'")
                        If lunrow.Length = 0 Then

                            If alreadyused.Contains(d.DiskSize) Then
                                Continue For
                            Else
                                alreadyused.Add(d.DiskSize)
                                msg = "No " & d.DiskSize & " is defined"
                                ErrDS.List.AddListRow(AggrRows.AggregateID, msg, hostname, AggrType, d.DiskSize, "Error")
                            End If

                        End If
                    Next
                Next
            End If

        Next
    End Sub

End Module
