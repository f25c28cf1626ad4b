Imports CalreRix.SDS_Globals
Imports CalreRix

''' <summary>
''' Checks disk allocation per controller (shortfalls, missing spares and the spare policy), checks
''' how shelf stacks are mapped to controllers through their A and B in-ports, checks the disk
''' totals behind Fabric MetroCluster switches, and finds shelves not placed in any stack. The three
''' shelf and switch checks return straight away unless the global Feature_Advanced flag is set.
''' MeetsSpareRatioPolicy works out a spare minimum from a ratio setting chosen by connectivity
''' type, while Check_Disks takes its minimum from ASPEN_Util.getNumberOfSpareDisks.
''' </summary>
Module ErrorCheck_Disks
    ''' <summary>
    ''' Disk Test Cases.
    ''' 1. there are enough DiskType assigned to controllers.
    ''' 
    ''' </summary>
    ''' <param name="FilerDS"></param>
    Friend Sub Check_Disks(ByVal FilerDS As FilerDataSet, ByRef ErrDS As ErrorList)

        ' create the DBHelper object once
        Dim helper As New DBHelper(FilerDS)
        Dim hostname As String
        Dim msg As String
        Dim SparesLeft As Long
        Dim ErrName As String
        For Each disksRows As FilerDataSet.DiskAllocationRow In FilerDS.DiskAllocation
            ' Each DiskAllocation row is tested three times, and the tests do not exclude each
            ' other. A row with negative or zero spares also gets the policy Warning whenever the
            ' required spare count is higher, so one row can produce up to two entries.
            SparesLeft = disksRows.Spares
            hostname = helper.GetHostnamebyFilerID(disksRows.FilerID)
            ' The rows are keyed by FilerID, with "Disks" as the category and the disk type as the
            ' object name.
            ErrName = "Disks"
            If SparesLeft < 0 Then
                msg = "Not enough " & disksRows.DiskType & " assigned."
                ErrDS.List.AddListRow(disksRows.FilerID, msg, hostname, ErrName, disksRows.DiskType, "Error")
            End If
            ' A disk type with nothing allocated and zero spares gets no "No spares" Warning.
            If SparesLeft = 0 AndAlso disksRows.DisksAllocated > 0 Then
                msg = "No spares for " & disksRows.DiskType
                ErrDS.List.AddListRow(disksRows.FilerID, msg, hostname, ErrName, disksRows.DiskType, "Warning")
            End If
            If disksRows.Spares < ASPEN_Util.getNumberOfSpareDisks(disksRows.DisksAllocated) Then
                msg = "Spare Policy for " & disksRows.DiskType & " is not met."
                ErrDS.List.AddListRow(disksRows.FilerID, msg, hostname, ErrName, disksRows.DiskType, "Warning")
            End If

        Next

    End Sub


    ''' <summary>
    ''' Returns False when SpareCount is below ceiling(AllocatedCount / Ratio). The ratio is 28
    ''' unless the connectivity type is SATA, FC or SAS, which read their own settings. For example,
    ''' 60 allocated with a ratio of 28 gives 2.14, which rounds up to 3, so 2 spares fails and 3
    ''' passes.
    ''' </summary>
    Friend Function MeetsSpareRatioPolicy(ByVal AllocatedCount As Long, ByVal SpareCount As Long, ByVal DiskType As String) As Boolean
        Dim Ratio As Long
        Dim RecommendedSpareNumber As Long
        Ratio = 28
        Select Case ASPEN_Util.GetDiskConnectivityType(DiskType)
            Case DiskConnectivityType.ATA

                Ratio = ASPEN_Util.getApplicationSetting("SparesRatioSATA")
            Case DiskConnectivityType.FC

                Ratio = ASPEN_Util.getApplicationSetting("SparesRatioFC")
            Case DiskConnectivityType.SAS
                Ratio = ASPEN_Util.getApplicationSetting("SparesRatioSAS")
        End Select
        ' A ratio of zero or less means no spares are required, so any spare count of zero or more
        ' passes. A negative count still fails.
        If Ratio > 0 Then
            RecommendedSpareNumber = Math.Ceiling(AllocatedCount / Ratio)
        Else
            RecommendedSpareNumber = 0
        End If

        If SpareCount < RecommendedSpareNumber Then
            Return False
        Else
            Return True
        End If


    End Function

    ''' <summary>
    ''' check that diskshelves are mapped to filer
    ''' </summary>
    ''' <param name="FilerDS">Dataset conataining all Aspen data</param>
    ''' <param name="ErrDS">Errorlist dataset containing Errors</param>
    ''' <remarks></remarks>
    Friend Sub Check_ShelfMapping(ByVal FilerDS As FilerDataSet, ByRef ErrDS As ErrorList)

        If Not Feature_Advanced Then
            Exit Sub
        End If
        Dim msg As String
        Dim ErrName As String

        Dim StorageSys As FilerDataSet.StorageSystemRow
        ' Only the first matching branch reports, in this order: A in-port unmapped (for any
        ' system), then B in-port unmapped, then both in-ports on the same controller. The last
        ' two apply only to clustered systems that are not Fabric MetroCluster. A stack with both
        ' ports at -1 gets only the A message.
        For Each ss As FilerDataSet.ShelfStackRow In FilerDS.ShelfStack
            ' This storage system row supplies the ClusterName used as the host column of each
            ' row.
            StorageSys = FilerDS.StorageSystem.FindByClusterID(ss.ClusterID)
            If ss.InAFilerID = -1 Then
                msg = "Disk Shelves in Stack " & ss.StackNumber & " are not mapped to a controller."
                ErrName = "Disk Shelf"
                ErrDS.List.AddListRow(ss.StackID, msg, StorageSys.ClusterName, ErrName, "Stack " & ss.StackNumber, "Error")
            ElseIf ss.InBFilerID = -1 Then
                ' The null test comes first because reading a null column through a typed DataSet
                ' property throws. The FabricMetroCluster flag is only read once it is known to be
                ' set.
                If Not StorageSys.IsFabricMetroClusterNull Then
                    If StorageSys.FabricMetroCluster Then
                        'do not check for this condition in Fabric MetroCluster
                        Continue For
                    End If
                End If
                If FilerDS.StorageSystem.FindByClusterID(ss.ClusterID).Clustered Then
                    msg = "B module in Stack " & ss.StackNumber & " is not mapped to a controller."
                    ErrName = "Disk Shelf"
                    ErrDS.List.AddListRow(ss.StackID, msg, StorageSys.ClusterName, ErrName, "Stack " & ss.StackNumber, "Error")
                End If
            ElseIf ss.InAFilerID = ss.InBFilerID Then
                'clustered already handled for asym ss=ss & cluster
                If FilerDS.StorageSystem.FindByClusterID(ss.ClusterID).Clustered Then

                    If Not StorageSys.IsFabricMetroClusterNull Then
                        If StorageSys.FabricMetroCluster Then
                            'do not check for this condition in Fabric MetroCluster
                            Continue For
                        End If
                    End If
                    msg = "Disk Shelves in Stack " & ss.StackNumber & " both In Port are mapped to same controller."
                    ErrName = "Disk Shelf"
                    ErrDS.List.AddListRow(ss.StackID, msg, StorageSys.ClusterName, ErrName, "Stack " & ss.StackNumber, "Error")

                End If

            End If

        Next

    End Sub
    ''' <summary>
    ''' Check Fabric MetroCluster Disk Mapping 
    ''' </summary>
    ''' <param name="FilerDS">Dataset conataining all Aspen data</param>
    ''' <param name="ErrDS">Errorlist dataset containing Errors</param>
    ''' <remarks></remarks>
    Friend Sub Check_FMCDiskMapping(ByVal FilerDS As FilerDataSet, ByRef ErrDS As ErrorList)

        If Not Feature_Advanced Then
            Exit Sub
        End If
        Dim msg As String
        Dim ErrName As String

        'getmax number of disk
        'get available port on fc switch
        'per port get shelfstack by disshelf count

        For Each fcsw As FilerDataSet.FCSwitchRow In FilerDS.FCSwitch
            ' Because it has an initializer, CountOfDisks restarts at 0 for each switch rather
            ' than carrying over from the last one.
            Dim CountOfDisks As Long = 0
            Dim MaxNumOfDisks As Long
            Dim FmcLusterswithes As FilerDataSet.FMCLusterSwitchRow()
            FmcLusterswithes = FilerDS.FMCLusterSwitch.Select("Switchid=" & fcsw.SwitchID)
            If FmcLusterswithes.Length > 0 Then
                Dim ONTAPVersion As String = String.Empty
                If FmcLusterswithes(0).StorageSystemRow.IsONTAPVersionNull Then
                    ONTAPVersion = FilerDS.Filer.FindByFilerID(FmcLusterswithes(0).StorageSystemRow.PrimaryFilerID).ONTAPVersion
                Else
                    ONTAPVersion = FmcLusterswithes(0).StorageSystemRow.ONTAPVersion
                End If

                MaxNumOfDisks = ASPEN_Util.getMaxNumberOfDiskOfFMC(fcsw.GetFCSwitchPortRows().Length, ONTAPVersion)
                Dim ConnectedItemID As Long
                For Each portrow As FilerDataSet.FCSwitchPortRow In fcsw.GetFCSwitchPortRows()
                    If Not portrow.IsConnectedItemTypeNull Then
                        If portrow.ConnectedItemType = NodeType.ShelfStack Then
                            ' For a port whose type is ShelfStack, ConnectedItemID is used as a
                            ' shelf-stack ID. The Disks of every shelf in that stack are added to
                            ' the switch total.
                            For Each ss As FilerDataSet.DiskShelfRow In FilerDS.ShelfStack.FindByStackID(portrow.ConnectedItemID).GetDiskShelfRows
                                'On Disk Shelf check 
                                CountOfDisks += ss.Disks
                            Next
                        End If
                    End If
                    ' This runs for every port, including ports of other types or of null type, so
                    ' the error row's ID is whatever the last port is connected to.
                    ConnectedItemID = portrow.ConnectedItemID
                Next

                ' The comparison is strict, so a total equal to the maximum passes.
                If CountOfDisks > MaxNumOfDisks Then

                    msg = "Number of disks exceeds the maximum number allowed on switch"
                    ErrName = "Disk Shelf"

                    ErrDS.List.AddListRow(ConnectedItemID, msg, FilerDS.StorageSystem.FindByClusterID(FmcLusterswithes(0).ClusterID).ClusterName, ErrName, "Switch Location " & FmcLusterswithes(0).LocationAB, "Error")

                End If
            End If
        Next

    End Sub
    ''' <summary>
    ''' Check for Disk Shelf not assigned to any Stack
    ''' </summary>
    ''' <param name="FilerDS"></param>
    ''' <param name="ErrDS"></param>
    ''' <remarks></remarks>
    Friend Sub check_UnAssignedDisks(ByVal FilerDS As FilerDataSet, ByRef ErrDS As ErrorList)
        If Not Feature_Advanced Then
            Exit Sub
        End If
        Dim clusterID As Long
        Dim msg As String
        For Each StorageSys As FilerDataSet.StorageSystemRow In FilerDS.StorageSystem.Rows
            clusterID = StorageSys.ClusterID
            ' Adds one Warning per storage system, however many of its shelves have StackID -1.
            ' The ID column is -1.
            If FilerDS.DiskShelf.Select("clusterID=" & clusterID & " and StackID=-1").Length > 0 Then
                msg = "There are DiskShelves not assigned to Shelf Stack"
                ErrDS.List.AddListRow(-1, msg, StorageSys.ClusterName, "Disk Shelf Unassigned", "UnAssigned DiskShelves ", "Warning")

            End If
        Next
    End Sub

End Module
