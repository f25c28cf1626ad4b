Public Module WAFL


    ''' <summary>
    ''' Picks a default RAID group size from the RAID type and substrings of the disk model. For
    ''' RAID-DP, FC and SAS models get 16 and ATA models get 14; for RAID4 they get 8 and 7; RAID0
    ''' always gets 8.
    ''' </summary>
    Public Function DefaultRGSize(ByVal DiskModel As String, ByVal RaidType As String) As Long

        ' Returned as is when either argument is Nothing, the RAID type is unrecognised, or the
        ' model contains none of FC, ATA or SAS.
        Dim retsize As Long = 14

        If DiskModel IsNot Nothing AndAlso RaidType IsNot Nothing Then
            Select Case RaidType
                Case "RAID-DP"
                    ' FC is tested before ATA, so a model name containing both substrings gets the
                    ' FC size.
                    If DiskModel Like "*FC*" Then
                        retsize = 16
                    ElseIf DiskModel Like "*ATA*" Then
                        retsize = 14
                    ElseIf DiskModel Like "*SAS*" Then
                        retsize = 16
                    End If
                Case "RAID4"
                    If DiskModel Like "*FC*" Then
                        retsize = 8
                    ElseIf DiskModel Like "*ATA*" Then
                        retsize = 7
                    ElseIf DiskModel Like "*SAS*" Then
                        retsize = 8
                    End If
                Case "RAID0"
                    retsize = 8

            End Select

        End If
        Return retsize

    End Function


    ''' <summary>
    ''' An unrecognised RAID type gets 0 parity disks, the same as RAID0.
    ''' </summary>
    Public Function ParityDisksPerRG(ByVal RAIDType As String) As Long
        Dim ParityDisks As Long = 0

        Select Case RAIDType
            Case "RAID-DP"
                ParityDisks = 2
            Case "RAID4"
                ParityDisks = 1
            Case "RAID0"
                ParityDisks = 0
        End Select

        Return ParityDisks
    End Function

    ''' <summary>
    ''' The minimum is always one more than the parity count for the same type, so every group keeps
    ''' at least one data disk; unrecognised types fall back to 1.
    ''' </summary>
    Public Function MinDisksPerRG(ByVal RAIDType As String) As Long
        Dim MinDisks As Long = 1

        Select Case RAIDType
            Case "RAID-DP"
                MinDisks = 3
            Case "RAID4"
                MinDisks = 2
            Case "RAID0"
                MinDisks = 1
        End Select

        Return MinDisks
    End Function

    ''' <summary>
    ''' Classifies a model as ATA only when its name ends in ATA, and as FC when it contains FC or
    ''' ends in SAS; every other non-blank name counts as a V-Series LUN name. The size helpers
    ''' below use the "LUN" result to choose the VSeriesLUN table instead of the drive database. A
    ''' Nothing argument throws on Trim.
    ''' </summary>
    Public Function GetDiskType(ByVal diskModel As String) As String
        If diskModel.Trim.Length = 0 Then
            Return String.Empty
        End If
        Dim diskType As String = String.Empty

        If diskModel Like "*ATA" Then
            diskType = "ATA"
        ElseIf diskModel Like "*FC*" Or diskModel Like "*SAS" Then
            diskType = "FC"
        Else
            diskType = "LUN"
        End If

        Return diskType
    End Function

    Public Function ValidDiskCountForRG(ByVal DiskCount As Long, ByVal RGSize As Long, ByVal RAIDType As String) As Boolean
        'this checks valid disk count for RG if there is no spares and filling, OK until we support raid-dp with 1 RG
        If RGSize = 0 Then
            Return False
        End If
        ' The remainder is the size of the last, partial RAID group. With RGSize 16 and RAID-DP,
        ' 33 disks leave 1 and are rejected, 35 leave 3 and pass, and 32 leave 0 and pass.
        Dim partialSize As Long = DiskCount Mod RGSize

        ' A partial group that could hold only parity disks, or fewer, has no data disk, so the
        ' count is rejected.
        If partialSize > 0 And partialSize <= ParityDisksPerRG(RAIDType) Then
            Return False
        End If

        Return True
    End Function

    Public Function ConvertSize(ByVal Size As Double, ByVal InputUnit As String, ByVal ConvertUnit As String) As Double
        Dim retSize As Double
        If InputUnit = ConvertUnit Then
            retSize = Size
        Else
            ' The factor comes from UnitConvert, so an unrecognised unit pair gives a factor of 0
            ' and a result of 0.
            retSize = Size * UnitConvert(InputUnit, ConvertUnit)
        End If
        ' The value is rounded by fixed-point formatting and implicitly converted back to Double.
        Return String.Format("{0:f}", retSize)
    End Function

    ''' <summary>
    ''' Returns the multiplier from SrcUnit to DestUnit using binary steps of 1024. A unit outside
    ''' GB, TB, MB and KB reaches the end without a Return, so the function yields 0.
    ''' </summary>
    Public Function UnitConvert(ByVal SrcUnit As String, ByVal DestUnit As String) As Double
        Select Case SrcUnit
            Case "GB"
                Select Case DestUnit
                    Case "GB"
                        Return 1
                    Case "TB"
                        Return 1 / 1024
                    Case "MB"
                        Return 1024
                    Case "KB"
                        Return 1024 * 1024
                End Select
            Case "TB"
                Select Case DestUnit
                    Case "GB"
                        Return 1024
                    Case "TB"
                        Return 1
                    Case "MB"
                        Return 1024 * 1024
                    Case "KB"
                        Return 1024 * 1024 * 1024
                End Select
            Case "MB"
                Select Case DestUnit
                    Case "GB"
                        Return 1 / 1024
                    Case "TB"
                        Return 1 / 1024 / 1024
                    Case "MB"
                        Return 1
                    Case "KB"
                        Return 1024
                End Select

            Case "KB"
                Select Case DestUnit
                    Case "GB"
                        Return 1 / 1024 / 1024
                    Case "TB"
                        Return 1 / 1024 / 1024 / 1024
                    Case "MB"
                        Return 1 / 1024
                    Case "KB"
                        Return 1
                End Select
        End Select

    End Function

    ''' <summary>
    ''' Size, snapshot space and fractional reserve are all measured in Unit. The result is the LUN
    ''' size plus the reserves, converted to OutputUnit and rounded to one decimal place.
    ''' </summary>
    Public Function CalculateLUNEffectiveSize(ByVal Size As Long, ByVal Unit As String, ByVal Reserved As Boolean, ByVal FractionalReserve As Double, ByVal SpaceForSnapShots As Double, _
                                              Optional ByVal OutputUnit As String = "MB", Optional ByVal AllocatedPct As Integer = 100) As Double
        Dim retSize As Double
        Dim LUNSize As Double
        Dim SnapReserveSize As Double
        Dim SnapShots As Double
        Dim metaData As Double
        Dim FRReserve As Double
        ' AllocatedPct scales only the LUN portion; the reserve and snapshot terms still use the
        ' full Size.
        LUNSize = Size * (AllocatedPct / 100)
        ' Values above 1 are read as percentages, so 50 becomes 0.5; exactly 1 is kept as a
        ' fraction meaning 100%.
        If FractionalReserve > 1 Then
            FRReserve = FractionalReserve / 100
        Else
            FRReserve = FractionalReserve
        End If


        ' Fractional reserve applies only when the LUN is reserved and snapshot space is
        ' requested.
        If SpaceForSnapShots > 0 And Reserved Then
            SnapReserveSize = Size * FRReserve
        Else
            SnapReserveSize = 0
        End If

        ' SpaceForSnapShots is a fraction of Size, for example 0.2 adds 20%.
        SnapShots = Size * SpaceForSnapShots

        retSize = LUNSize + SnapReserveSize + SnapShots

        If Unit <> "GB" Then
            ' Size is converted to whole GB only after retSize is computed, so this affects only
            ' the metadata tier; 1500 MB becomes about 1.46 GB, which is truncated to 1.
            Size = CLng(Math.Floor(UnitConvert(Unit, "GB") * Size))
        End If
        ' When SpaceForSnapShots is 0, SnapReserveSize is already 0. This branch therefore adds
        ' metadata only to reserved LUNs without snapshot space: 20 MB under 2 GB, 100 MB under 10
        ' GB, and 1024 MB otherwise.
        If Reserved And SpaceForSnapShots = 0 And SnapReserveSize = 0 Then
            If Size < 2 Then
                metaData = 20
            ElseIf Size < 10 Then
                metaData = 100
            Else
                metaData = 1024
            End If
        End If
        retSize = UnitConvert(Unit, OutputUnit) * retSize

        If metaData > 0 Then
            ' The metadata tiers are in MB, so they are converted separately. For example, a
            ' reserved 5 GB LUN in MB gives 5120 + 100 = 5220.
            metaData = UnitConvert("MB", OutputUnit) * metaData
            retSize = retSize + metaData
        End If


        retSize = String.Format("{0:F1}", retSize)

        Return retSize
    End Function
    'helper function for getting High Capacity Size
    Public Function helperGetDiskRAWSize(ByVal DiskSize As String, ByVal filerDS As FilerDataSet) As Long
        ' Drives report a marketing capacity already in GB. LUNs are looked up by name in filerDS,
        ' with single quotes doubled so the name stays inside the DataTable.Select filter literal,
        ' and their MB size is divided by 1024.
        If GetDiskType(DiskSize) <> "LUN" Then
            Dim drive As com.galdalor.pelnevan.synergy.dbapi20.DataManagerBasics.DriveRow = SynergyDataManager.getInstance.getDiskDrive(DiskSize)
            If drive Is Nothing Then
                ' An unknown drive model gives 0, as does an unmatched LUN name further down.
                Return 0
            End If

            Return Convert.ToInt64(drive.MarketingCapacity_GB)

        Else
            'get LUN Info
            Dim LUN As FilerDataSet.VSeriesLUNRow() = DirectCast(filerDS.VSeriesLUN.Select("VSeriesLunName='" & DiskSize.Replace("'", "''") & "'"), FilerDataSet.VSeriesLUNRow())
            If LUN.Length > 0 Then
                Return LUN(0).VSeriesLunONTAPSize_MB / 1024

            End If
        End If
        Return 0
    End Function
    'helper function for getting High Capacity Size
    Public Function helperGetHighCapacitySize(ByVal DiskSize As String, ByVal filerDS As FilerDataSet, Optional ByVal Unit As String = "MB") As Long
        ' Drive capacities are stored in KiB and LUN sizes in MB, so the divisor depends on the
        ' source; the Long return type rounds away any fraction.
        Dim diskSizeFactor As Double = 1
        Dim isVSeriesLun As Boolean = False
        If GetDiskType(DiskSize) = "LUN" Then
            isVSeriesLun = True
        End If
        diskSizeFactor = getDiskSizeUnitConverter(Unit, isVSeriesLun)

        If Not isVSeriesLun Then
            Dim drive As com.galdalor.pelnevan.synergy.dbapi20.DataManagerBasics.DriveRow = SynergyDataManager.getInstance.getDiskDrive(DiskSize)
            If drive Is Nothing Then
                Return 0
            End If

            ' Example: 1,000,000 KiB divided by 1024 gives about 976.56 MB, which is returned as
            ' 977.
            Return Convert.ToDouble(drive.HighPhysCapacity_KiB) / diskSizeFactor

        Else
            'get LUN Info
            Dim LUN As FilerDataSet.VSeriesLUNRow() = DirectCast(filerDS.VSeriesLUN.Select("VSeriesLunName='" & DiskSize.Replace("'", "''") & "'"), FilerDataSet.VSeriesLUNRow())
            If LUN.Length > 0 Then

                Return LUN(0).VSeriesLunONTAPSize_MB / diskSizeFactor

            End If
        End If
        Return 0
    End Function

    'helper function for getting RightSize
    Public Function helperGetDiskRightSize(ByVal DiskSize As String, ByVal filerDS As FilerDataSet, Optional ByVal Unit As String = "MB") As Long
        ' Works the same way as helperGetHighCapacitySize, but reads the right-sized drive
        ' capacity. Both helpers return the same ONTAP size for a LUN.
        Dim diskSizeFactor As Double = 1
        Dim isVSeriesLun As Boolean = False
        If GetDiskType(DiskSize) = "LUN" Then
            isVSeriesLun = True
        End If
        diskSizeFactor = getDiskSizeUnitConverter(Unit, isVSeriesLun)

        If Not isVSeriesLun Then
            Dim drive As com.galdalor.pelnevan.synergy.dbapi20.DataManagerBasics.DriveRow = SynergyDataManager.getInstance.getDiskDrive(DiskSize)
            If drive Is Nothing Then
                Return 0
            End If

            Return Convert.ToDouble(drive.RightSizedCapacity_KiB) / diskSizeFactor
        Else
            'get LUN Info
            Dim LUN As FilerDataSet.VSeriesLUNRow() = DirectCast(filerDS.VSeriesLUN.Select("VSeriesLunName='" & DiskSize.Replace("'", "''") & "'"), FilerDataSet.VSeriesLUNRow())
            If LUN.Length > 0 Then

                Return LUN(0).VSeriesLunONTAPSize_MB / diskSizeFactor

            End If
        End If
        Return 0
    End Function

    Public Function CalculateRAWGBSize(ByVal DiskCount As Long, ByVal DiskSize As String, ByVal filerDS As FilerDataSet) As Long
        'return value is in GB
        Dim RetSize As Long = 0
        ' The per-disk size is a whole number of GB, so 24 disks of 600 GB give 14400.
        Dim diskRAWSizeGB As Long = helperGetDiskRAWSize(DiskSize, filerDS)

        Return diskRAWSizeGB * DiskCount

    End Function

    ''' <summary>
    ''' return the maximum disks available for given ONTAP version, disk size, raid type,RGsize, and the isMirrorEnabled, it will deduct the aggrUsedSize from max aggr size allowed for ONTAP verson
    ''' </summary>
    ''' <param name="diskSize"></param>
    ''' <param name="ontapVersion"></param>
    ''' <param name="RaidType"></param>
    ''' <param name="RGSize"></param>
    ''' <param name="isSyncMirrorEnabled"></param>
    ''' <param name="aggrAllocatedSizeMB"></param>
    ''' <param name="filerDS"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function MaxinumDisksAllowforAggr(ByVal diskSize As String, ByVal ontapVersion As String, ByVal RaidType As String, ByVal RGSize As Integer, ByVal isSyncMirrorEnabled As Boolean, ByVal aggrAllocatedSizeMB As Long, ByVal filerDS As FilerDataSet) As Integer
        ' Returns 0 if either disk size cannot be found, or if the OS version matches none of the
        ' branches below; SyncMirror doubling leaves 0 unchanged.
        Dim maxDisks As Integer = 0
        'we need to get the actual disk plaform for max size limitation
        Dim HighCapacitySizeMB As Long = helperGetHighCapacitySize(diskSize, filerDS, "MB") 'to max the number of disks does not exceed 16TB
        Dim RightsizedCapacitySizeMB As Long = helperGetDiskRightSize(diskSize, filerDS, "MB") 'the maximum size we can bring into the aggregate
        If HighCapacitySizeMB = 0 Or RightsizedCapacitySizeMB = 0 Then
            ASPEN_Util.HandleEx("Can't determine Disk size for " & diskSize, False)
            Return 0
        End If
        'first get max aggr size allowed in MB for given ontap version
        Dim maxAggrMBSize As Long = getMaxAggrMBSize(ontapVersion)
        ' Only the capacity still free in the aggregate is counted. For example, the 16 TB limit
        ' is 16777216 MB before this subtraction.
        maxAggrMBSize = maxAggrMBSize - aggrAllocatedSizeMB
        'First check the maximum can be fit into maxAggrMBSize
        'second, let spare disks reside on the same RG
        'third, check RAID   RG size also considered spare disks reside on each RG.
        Dim nParityDisks As Integer = WAFL.ParityDisksPerRG(RaidType)
        ' These older versions divide the remaining capacity by the high-capacity size and add no
        ' parity disks.
        If ontapVersion.StartsWith("7.2") Or ontapVersion.StartsWith("7.1") Or ontapVersion.StartsWith("7.0") Then
            'Maximum disks based on size, not checking RG usability as of 7.2. maybe not correct
            maxDisks = CInt(maxAggrMBSize \ HighCapacitySizeMB)
        ElseIf ontapVersion.StartsWith("7.3") Or ontapVersion.StartsWith("8.") Then
            'Maximum disks based on size, no need to check RG usability as of 7.2
            'maxDisks= aggr max size / different disk platform right size size
            maxDisks = CInt(maxAggrMBSize \ RightsizedCapacitySizeMB)
            ' RGSize must be larger than the parity count here, because data disks per group is
            ' the divisor. Example: 16777216 MB divided by 400000 MB per disk gives 41 disks;
            ' RAID-DP with RGSize 16 gives 14 data disks per group, so 2 full groups plus a
            ' partial one make nRG 3.
            Dim nRG As Integer = maxDisks \ (RGSize - nParityDisks) 'make sure one more RAID group can be fit in
            If maxDisks Mod (RGSize - nParityDisks) > 0 Then
                nRG += 1
            End If
            ' Each group's parity disks are added on top of the data disks, so 41 + 3 × 2 = 47.
            maxDisks = maxDisks + nRG * nParityDisks 'make sure max disks can fit in RG.
        End If
        If isSyncMirrorEnabled Then
            ' Each mirrored plex needs its own copy of every disk, so 47 becomes 94.
            maxDisks = 2 * maxDisks
        End If
        Return maxDisks
    End Function
    ''' <summary>
    ''' return divider used for convert unit MB or GB for LUN  MB, 
    ''' </summary>
    ''' <param name="unit">String, MB or GB</param>
    ''' <param name="isVSeriesLun">boolean , check if it is VSeriesLUN (LUN Table)</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getDiskSizeUnitConverter(ByVal unit As String, Optional ByVal isVSeriesLun As Boolean = False) As Double
        'define the unit converter
        Dim diskSizeFactor = 1
        ' Drive tables hold KiB and LUN tables hold MB, so reaching MB takes a divisor of 1024 for
        ' drives but 1 for LUNs. Units other than MB and GB leave the divisor at 1.
        If isVSeriesLun Then
            If unit = "MB" Then
                diskSizeFactor = 1
            ElseIf unit = "GB" Then
                diskSizeFactor = 1024
            End If
        Else
            If unit = "MB" Then
                diskSizeFactor = 1024
            ElseIf unit = "GB" Then
                diskSizeFactor = 1024 * 1024
            End If
        End If

        Return diskSizeFactor
    End Function

    'this method was moved from class ONTAP_RAIDGroup
    'and is used to return usable size of disks for given usecase.
    'this support mixed size RAID groups.
    Public Function CalculateDisksUsableSize(ByVal DiskModel As String, ByVal DiskCount As Long, ByVal RGSize As Long, ByVal RaidType As String, ByVal SnapReserve As Double, ByVal SyncMirrored As Boolean, ByVal filerDS As FilerDataSet, Optional ByVal unit As String = "MB", Optional ByVal includeParityDisks As Boolean = True) As ULong
        'if includeParityDisks false, we try to let UseObj kows how many usable disks does this CL can be, or how much can be used for sizing
        'below here includes same code as class ONTAP_RAIDGROUP -- does something just like that for one RAID group.
        'this funtion takes a physical disk model in non vSeries filer as a parameter and return approx usable size of the disk
        'in MB units.
        'If Disk count is more than 16 per RG then it tried to calaculates the usable size for mixed size RAID group including raid-dp or raid4 or raid0
        'If Disk count is less than 16 per RG, it calculates only with 1 RAID group

        Dim rightSize As Integer = 0
        ' Data disks are DiskCount minus the parity disks of every group, counting a partial last
        ' group as a full group.
        Dim totalDataDisks As Long = 0
        Dim totalParityDisks As Long = 0
        Dim numParityDisksPerRG As Long = 2 'default is 2 for dp
        Dim minimumDisksPerRG As Long = 1
        Dim numRG As UInteger = 0
        Dim disksConsideredForSpare As Long = 0
        Dim overHead As Long = 0
        Dim usableSize As ULong = 0

        'short circuit
        If DiskModel Is Nothing Then Return 0
        If DiskCount = 0 Then Return 0
        '
        'account for parity disks
        '
        If includeParityDisks Then
            ' With includeParityDisks False, every disk counts as a data disk.
            numParityDisksPerRG = ParityDisksPerRG(RaidType)
        Else
            numParityDisksPerRG = 0
        End If
        'account for minimum disks
        minimumDisksPerRG = MinDisksPerRG(RaidType)
        ' Groups smaller than the RAID type allows are raised to the minimum, for example 3 for
        ' RAID-DP.
        If RGSize < minimumDisksPerRG Then RGSize = minimumDisksPerRG

        'modify diskcount for root aggregate (parity surface) in case of SyncMirror
        If SyncMirrored Then
            'the usable disk size for parity is half of the actual capacity.
            If DiskCount Mod 2 = 0 Then
                ' Only one plex of a mirrored set is counted, and an odd disk is dropped, so 21
                ' disks become 10.
                DiskCount = DiskCount / 2
            Else
                DiskCount = ((DiskCount - 1) / 2)
            End If
        End If

        'get total number of RGs
        numRG = Math.Ceiling(DiskCount / RGSize)
        ' This is the number of disks left in the partial last group.
        disksConsideredForSpare = DiskCount Mod RGSize
        If DiskModel = "" Then Return 0
        'get rightsize of the given disk model from the database
        rightSize = helperGetDiskRightSize(DiskModel, filerDS)
        ' Right-sized capacity is read in MB; an unknown model gives 0, which ends the
        ' calculation.
        If rightSize <= 0 Then Return 0
        'get total number of parity disks
        totalParityDisks = numRG * numParityDisksPerRG
        ' Example: 20 disks, RGSize 16, RAID-DP give ceiling(20 / 16) = 2 groups, 4 parity disks
        ' and 16 data disks.
        totalDataDisks = DiskCount - totalParityDisks

        'now RGs.numDataDisks contains DiskCount RGs.numParityDisks contains the number of parity disks we need for each RG depending on the RAID-DP, RAID4 or RAID0
        'RGs.TotalParityDisks contains the total number of parity disks
        'disksConsideredForSpare contains the number of disks that needs to be added as spares.

        If totalDataDisks >= 1 Then
            ' Each data disk is charged a fixed 20.5 MB; 16 data disks cost 328 MB.
            overHead = totalDataDisks * 20.5 ' in MB
            'Check to see if overhead is greater than diskSize then
            'Return Error
            If (rightSize * totalDataDisks - overHead) <= 0 Then Return 0
            'Now we should get the total capacity of the RG in MB.
            usableSize = (rightSize * totalDataDisks - overHead) * 0.9 * (1 - SnapReserve)
            ' The remaining capacity is cut by 10% and then by the SnapReserve fraction. With a
            ' rightSize of 272000 MB and SnapReserve 0.2, (4352000 − 328) × 0.9 × 0.8 gives about
            ' 3133204 MB. An unrecognised unit falls through and returns 0.
            Select Case unit
                Case "KB" : Return usableSize * 1024
                Case "MB" : Return usableSize
                Case "GB" : Return usableSize / 1024
                Case "TB" : Return usableSize / 1024 / 1024
            End Select
        Else
            Return 0    'not enough disks for even again
        End If


    End Function

    Public Function getMaxAggrMBSize(ByVal ontapversion As String) As Long
        'this is the amount of disk which ONTAP supports,so if you buy more
        'this disks will be not utilized.Can be confusing to the customers.
        If ontapversion.StartsWith("8.") Then
            ' Aggregate limits depend on the OS version: any 8.x version allows 100 TB, which is
            ' 104857600 MB.
            Return ConvertSize(100, "TB", "MB") 'changed to 100TB
        Else
            Return ConvertSize(16, "TB", "MB") 'each aggregate can support up to 16 TB, so it 14 TB by default
        End If
    End Function

    ''' <summary>
    ''' Returns the ONTAP-visible size in GB. Drives use their stored GB figure and LUNs use their
    ''' MB size divided by 1024; a blank name, an unknown drive or an unmatched LUN gives 0.
    ''' </summary>
    Public Function helperGetDiskOntapSize(ByVal diskSize As String, ByVal filerDS As FilerDataSet) As Long
        'this method returns seleted diks size. Note that the size is in GB.
        If diskSize.Trim.Length = 0 Then
            Return 0
        End If
        Dim retSize As Long = 0
        If GetDiskType(diskSize) <> "LUN" Then
            Dim drive As com.galdalor.pelnevan.synergy.dbapi20.DataManagerBasics.DriveRow = SynergyDataManager.getInstance.getDiskDrive(diskSize)
            If drive IsNot Nothing Then
                retSize = Convert.ToInt64(drive.SDS_ONTAPSize_GB)
            End If

        Else
            'get LUN Info
            Dim LUN As FilerDataSet.VSeriesLUNRow() = DirectCast(filerDS.VSeriesLUN.Select("VSeriesLunName='" & diskSize.Replace("'", "''") & "'"), FilerDataSet.VSeriesLUNRow())
            If LUN.Length > 0 Then
                Return LUN(0).VSeriesLunONTAPSize_MB / 1024
            End If
        End If
        Return retSize
    End Function


End Module
