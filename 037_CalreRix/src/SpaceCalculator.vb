Public Class SpaceCalculator

    Private filerDS As FilerDataSet
    Private helper As DBHelper

    ''' <summary>
    ''' The data set is kept and also handed to a DBHelper, so both read and write the same tables;
    ''' every lookup below depends on it being filled before a method is called.
    ''' </summary>
    Public Sub New(ByVal ds As FilerDataSet)
        Me.filerDS = ds
        helper = New DBHelper(Me.filerDS)
    End Sub

    ''' <summary>
    ''' Adds the usable size of every aggregate of the controller to size, working in MB and
    ''' converting once at the end. size and count are ByRef and size is added to rather than reset,
    ''' so callers pass 0 to get a clean total; a controller with no aggregates leaves size
    ''' unchanged and sets count to 0.
    ''' </summary>
    Public Sub getAggrSpaceByController(ByVal filerid As Integer, ByRef count As Integer, ByRef size As Double, Optional ByVal unit As String = "MB")
        Dim ar As FilerDataSet.AggregateRow
        Dim s As Double = 0

        Dim aggrs() As FilerDataSet.AggregateRow
        aggrs = CType(Me.filerDS.Aggregate.Select("filerid = " & filerid), FilerDataSet.AggregateRow())

        count = aggrs.Length
        For Each ar In aggrs
            s = s + AggrUsableSize(ar, "MB")
        Next
        If unit <> "MB" Then s = WAFL.ConvertSize(s, "MB", unit)
        size = size + s
    End Sub


    ''' <summary>
    ''' Like getAggrSpaceByController, but sums raw disk sizes, which getAggrRawGBSize returns in
    ''' GB. With the default unit "MB" the GB total is therefore converted to MB.
    ''' </summary>
    Public Sub getAggrRawSpaceByController(ByVal filerid As Integer, ByRef count As Integer, ByRef size As Double, Optional ByVal unit As String = "MB")


        Dim ar As FilerDataSet.AggregateRow
        Dim s As Double = 0

        Dim aggrs() As FilerDataSet.AggregateRow
        aggrs = CType(Me.filerDS.Aggregate.Select("filerid = " & filerid), FilerDataSet.AggregateRow())

        count = aggrs.Length
        For Each ar In aggrs
            s = s + getAggrRawGBSize(ar)
        Next
        If unit <> "GB" Then s = WAFL.ConvertSize(s, "GB", unit)
        size = size + s
    End Sub


    ''' <summary>
    ''' Each volume keeps its own unit, so every row is converted to the target unit before it is
    ''' added; size is accumulated, not reset.
    ''' </summary>
    Public Sub getVolSpaceByController(ByVal filerid As Integer, ByRef count As Integer, ByRef size As Double, Optional ByVal unit As String = "MB")

        Dim dr As FilerDataSet.FlexVolRow

        Dim vols() As FilerDataSet.FlexVolRow
        vols = CType(Me.filerDS.FlexVol.Select("filerid = " & filerid), FilerDataSet.FlexVolRow())
        count = vols.Length

        For Each dr In vols
            size = size + WAFL.ConvertSize(dr.Size, dr.Unit, unit)
        Next
    End Sub

    Public Sub getLUNSpaceByController(ByVal filerid As Integer, ByRef count As Integer, ByRef size As Double, Optional ByVal unit As String = "MB")

        Dim dr As FilerDataSet.LUNRow

        Dim luns() As FilerDataSet.LUNRow
        luns = CType(Me.filerDS.LUN.Select("filerid = " & filerid), FilerDataSet.LUNRow())
        count = luns.Length

        For Each dr In luns
            size = size + WAFL.ConvertSize(dr.Size, dr.Unit, unit)
        Next
    End Sub

    ''' <summary>
    ''' Unlike the controller totals, pSize and gsize are reset here, so the outputs hold only this
    ''' aggregate's volumes.
    ''' </summary>
    Public Sub GetFlexvolSpaceByAggr(ByVal AggrID As Long, ByRef pSize As Double, ByRef gsize As Double, ByRef volCount As Long, Optional ByVal unit As String = "MB")
        pSize = 0
        gsize = 0
        Dim fr() As FilerDataSet.FlexVolRow
        fr = CType(Me.filerDS.FlexVol.Select("AggregateID = " & AggrID), FilerDataSet.FlexVolRow())
        volCount = fr.Length
        Dim f As FilerDataSet.FlexVolRow

        For Each f In fr
            pSize = pSize + GetFlexvolProvisionedSpace(f, unit)
            gsize = gsize + GetFlexvolGuaranteedSpace(f, unit)
        Next
    End Sub

    ''' <summary>
    ''' A volume counts as fully guaranteed when its guarantee is unset or "volume"; any other
    ''' guarantee value contributes 0.
    ''' </summary>
    Public Function GetFlexvolGuaranteedSpace(ByVal fr As FilerDataSet.FlexVolRow, Optional ByVal unit As String = "MB") As Double
        If fr.IsGuaranteeNull OrElse fr.Guarantee = "volume" Then
            Return GetFlexvolProvisionedSpace(fr, unit)
        End If
        Return 0
    End Function

    ''' <summary>
    ''' With AutoSize on, the size comes from the volume's contained objects, as reported by the
    ''' helper in MB, plus the snapshot reserve fraction on top. For example, 800 MB of contents
    ''' with SnapReserve 0.2 gives 960 MB. Otherwise the stored size is used as it is.
    ''' </summary>
    Public Function GetFlexvolProvisionedSpace(ByVal fr As FilerDataSet.FlexVolRow, Optional ByVal unit As String = "MB") As Double
        Dim s As Double = 0
        If Not fr.AutoSize Then
            s = WAFL.ConvertSize(fr.Size, fr.Unit, unit)
        Else
            s = helper.GetVolumeSubContainerSize(fr.FlexVolID, fr.FractionalReserve / 100, False) * (1 + fr.SnapReserve)
            s = WAFL.ConvertSize(s, "MB", unit)
        End If
        Return s
    End Function

    Public Function GetLUNProvisionedSpace(ByVal lr As FilerDataSet.LUNRow, Optional ByVal unit As String = "MB") As Double
        Return WAFL.ConvertSize(lr.Size, lr.Unit, unit)
    End Function

    ''' <summary>
    ''' All outputs except lunCount are added to rather than reset, so a caller can sum several
    ''' volumes into the same variables. snapshotSize is a Long, so each converted amount is rounded
    ''' when it is added.
    ''' </summary>
    Public Sub getLUNSpaceByVol(ByVal volid As Integer, ByVal fractionReserve As Double, ByRef pSize As Double, ByRef asize As Double, ByRef reservedSize As Double, ByRef lunCount As Long, ByRef snapshotSize As Long, Optional ByVal unit As String = "MB")

        Dim dr As FilerDataSet.LUNRow
        Dim luns() As FilerDataSet.LUNRow
        Dim a As Double

        luns = CType(Me.filerDS.LUN.Select("volumeID = " & volid), FilerDataSet.LUNRow())
        lunCount = luns.Length

        For Each dr In luns
            ' AllocatedPct is a percentage, and an empty value means the LUN is fully allocated.
            ' For example, 100 GB at 40 adds 40 GB to asize.
            If dr.IsAllocatedPctNull Then a = 1 Else a = dr.AllocatedPct / 100

            asize = asize + WAFL.ConvertSize(dr.Size * a, dr.Unit, unit)

            pSize = pSize + GetLUNProvisionedSpace(dr, unit)

            If dr.SnapForChanges > 0 Then snapshotSize = snapshotSize + WAFL.ConvertSize(dr.Size * dr.SnapForChanges / 100, dr.Unit, unit)

            ' Reserve is counted only for reserved LUNs that also have SnapForChanges set;
            ' fractionReserve is a percentage, so a 100 GB LUN at 50 adds 50 GB.
            If dr.Reserved And (dr.SnapForChanges > 0) Then
                reservedSize = reservedSize + WAFL.ConvertSize(dr.Size * fractionReserve / 100, dr.Unit, unit)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Sums the allocated space of every container assigned to the application, in the
    ''' application's own unit. How it is measured depends on the container type.
    ''' </summary>
    Public Function getApplicationAllocatedSpace(ByVal arow As FilerDataSet.ApplicationRow) As Double
        Dim size As Double

        Dim drAggr As FilerDataSet.AggregateRow
        Dim drFlexVol As FilerDataSet.FlexVolRow
        Dim drLUN As FilerDataSet.LUNRow
        Dim s As Double

        Dim drow As FilerDataSet.ApplicationStorageRow
        For Each drow In arow.GetApplicationStorageRows
            Select Case drow.ContainerType
                Case 3 ' Aggregate
                    drAggr = Me.filerDS.Aggregate.FindByAggregateID(drow.ContainerID)
                    size = size + AggrUsableSize(drAggr, arow.Unit)
                Case 4 ' FlexVol
                    drFlexVol = Me.filerDS.FlexVol.FindByFlexVolID(drow.ContainerID)
                    ' A fixed-size volume here excludes its snapshot reserve, where provisioned
                    ' space adds it: 100 GB with SnapReserve 0.2 counts as 80 GB. An autosized
                    ' volume counts its contents without any snapshot factor.
                    If drFlexVol.AutoSize Then s = helper.GetVolumeSubContainerSize(drFlexVol.FlexVolID, drFlexVol.FractionalReserve / 100, False) _
                    Else s = WAFL.ConvertSize(drFlexVol.Size * (1 - drFlexVol.SnapReserve), drFlexVol.Unit, "MB")
                    size = size + WAFL.ConvertSize(s, "MB", arow.Unit)
                Case 6 ' LUN
                    drLUN = Me.filerDS.LUN.FindByLUNID(drow.ContainerID)
                    size = size + WAFL.ConvertSize(drLUN.Size, drLUN.Unit, arow.Unit)
                Case 5 ' Qtree
                    ' A qtree has no size of its own, so the contents of its parent volume are
                    ' counted instead.
                    drFlexVol = Me.filerDS.Qtree.FindByQtreeID(drow.ContainerID).FlexVolRow
                    s = helper.GetVolumeSubContainerSize(drFlexVol.FlexVolID, drFlexVol.FractionalReserve / 100, False)
                    size = size + WAFL.ConvertSize(s, "MB", arow.Unit)


            End Select


        Next


        Return size
    End Function

#Region "All aggr space calculations are moved from Utils.vb"

    ''' <summary>
    ''' Returns 0 when the ID is not in the data set; the Long ID is narrowed to Integer for the
    ''' lookup.
    ''' </summary>
    Public Function AggrUsableSize(ByVal aggrid As Long, Optional ByVal unit As String = "MB") As ULong
        Dim ar As FilerDataSet.AggregateRow
        ar = Me.filerDS.Aggregate.FindByAggregateID(CInt(aggrid))
        If ar Is Nothing Then Return 0
        Return AggrUsableSize(ar, unit)
    End Function


    ''' <summary>
    ''' The result is accumulated in the function name as a ULong. An aggregate using the advanced
    ''' layout with no raid groups yields 0.
    ''' </summary>
    Public Function AggrUsableSize(ByVal ar As FilerDataSet.AggregateRow, Optional ByVal unit As String = "MB") As ULong

        If ar Is Nothing Then Return 0
        'get sizes calculated through new aggr layout
        If ar.AdvRGLayout Then
            If ar.GetRaidGroupRows.Length = 0 Then Return 0

            Dim rgr As FilerDataSet.RaidGroupRow
            Dim isFirsttime As Boolean
            Dim drgd As FilerDataSet.RaidGroupDisksRow
            For Each rgr In ar.GetRaidGroupRows
                ' The flag is True only for the first disk row of each raid group and is passed on
                ' to CalculateDisksUsableSize, so that call can tell which row opens a group.
                isFirsttime = True
                For Each drgd In rgr.GetRaidGroupDisksRows
                    ' SnapReserve is stored as a percentage and is passed on as a fraction.
                    AggrUsableSize += WAFL.CalculateDisksUsableSize(drgd.DiskSize, drgd.Disks, rgr.RGSize, ar.RAIDType, ar.SnapReserve / 100, ar.SyncMirrored, Me.filerDS, unit, isFirsttime)
                    If isFirsttime = True Then isFirsttime = False
                Next
            Next
        Else
            'get sizes calculated in basic aggr layout
            AggrUsableSize = WAFL.CalculateDisksUsableSize(ar.DiskType, ar.Disks, ar.RGSize, ar.RAIDType, ar.SnapReserve / 100, ar.SyncMirrored, Me.filerDS, unit, True)
        End If

    End Function



    ''' <summary>
    ''' Return aggrCapacityMBSize, this will be shared by Flex_Provisioning (Provisioning dotnet) and Filer (Utilities usage)
    ''' </summary>
    Public Function getAggrCapacityMBSize(ByVal aggrid As Integer, ByVal ontapVersion As String)
        ' No return type is declared, so the Long total is returned as Object.
        Dim ar As FilerDataSet.AggregateRow
        ar = Me.filerDS.Aggregate.FindByAggregateID(aggrid)

        Dim aggrCMBSize As Long = 0

        If ar Is Nothing Then Return 0
        Dim diskName As String
        Dim disks As Integer
        Dim parityDisks As Integer = 0
        disks = 0
        Dim diskMBSize As Long
        Dim diskGBSize As Long
        Dim diskRawGBSize As Long
        Dim drg As FilerDataSet.RaidGroupRow
        Dim drgd As FilerDataSet.RaidGroupDisksRow
        'In old layout, all the aggrRG has the same RAID_TYPE thus same parityDisk per RG
        For Each drg In ar.GetRaidGroupRows
            'if drg contains no disks, continue
            disks = 0
            parityDisks = WAFL.ParityDisksPerRG(ar.RAIDType)
            If drg.GetRaidGroupDisksRows.Length > 0 Then
                ' The disk model is read from the first disk row only, so every row of a raid
                ' group is treated as the same drive.
                diskName = drg.GetRaidGroupDisksRows()(0).DiskSize
                diskMBSize = WAFL.helperGetHighCapacitySize(diskName, filerDS, "MB")
                diskRawGBSize = WAFL.helperGetDiskRAWSize(diskName, filerDS)
                diskGBSize = WAFL.helperGetDiskRightSize(diskName, filerDS, "MB")
                For Each drgd In drg.GetRaidGroupDisksRows
                    disks += drgd.Disks
                Next
                ' Versions 7.0 to 7.2 count every disk at its high-capacity size. Versions 7.3 and
                ' 8.x leave out the parity disks and use the right-sized value, which is also
                ' requested in MB. Any other version adds nothing. For example, 14 disks with 2
                ' parity disks count as 12 right-sized disks.
                If ontapVersion.StartsWith("7.2") Or ontapVersion.StartsWith("7.1") Or ontapVersion.StartsWith("7.0") Then
                    aggrCMBSize = aggrCMBSize + (disks * diskMBSize)
                ElseIf ontapVersion.StartsWith("7.3") Or ontapVersion.StartsWith("8.") Then
                    aggrCMBSize = aggrCMBSize + ((disks - parityDisks) * diskGBSize)
                End If
            End If
        Next
        Return aggrCMBSize

    End Function

    ''' <summary>
    ''' Returns Object; a missing ID reaches the row overload as Nothing and gives 0.
    ''' </summary>
    Public Function getAggrRawGBSize(ByVal aggrid As Integer)
        Dim ar As FilerDataSet.AggregateRow
        ar = Me.filerDS.Aggregate.FindByAggregateID(aggrid)
        Return getAggrRawGBSize(ar)
    End Function

    ''' <summary>
    ''' Returns the sum of Physical RAW GB sizes of all disks for the speciified aggr.
    ''' 
    ''' </summary>
    ''' <param name="ar">Row of the aggregate</param>
    ''' <returns>aggrRawGBSize</returns>
    Public Function getAggrRawGBSize(ByVal ar As FilerDataSet.AggregateRow) As Long
        Dim aggrRawGBSize As Long = 0
        If ar Is Nothing Then
            'return zero by default
            Return 0
        End If

        If ar.AdvRGLayout Then
            Dim aggrMultiply As Integer = 1
            ' A mirrored aggregate holds two copies of each disk set, so each row's raw size
            ' counts twice: 10 disks of 1000 GB add 20000 GB.
            If ar.SyncMirrored Then
                aggrMultiply = 2
            End If
            Dim drg As FilerDataSet.RaidGroupRow
            Dim drgd As FilerDataSet.RaidGroupDisksRow

            For Each drg In ar.GetRaidGroupRows
                For Each drgd In drg.GetRaidGroupDisksRows
                    aggrRawGBSize += WAFL.CalculateRAWGBSize(drgd.Disks, drgd.DiskSize, Me.filerDS) * aggrMultiply
                Next
            Next
        Else
            ' The basic layout makes one call with the aggregate-wide disk count and disk type.
            aggrRawGBSize = WAFL.CalculateRAWGBSize(ar.Disks, ar.DiskType, Me.filerDS)
        End If


        Return aggrRawGBSize
    End Function

#End Region


End Class
