Imports CalreRix.SDS_Globals
Imports CalreRix


''' <summary>
''' Contains all methods and rules used for defining errors and warnings for the Conversion checks and components.
''' Refer to SDS_Util.SaveDSError 
''' </summary>
''' <remarks></remarks>
Public Module ErrorCheckEngine
    ''' <summary>
    ''' Highest level ErrorCheckEngine method.  Calls all other ErrorCheckEngine methods to validate the data.
    ''' </summary>
    ''' <param name="FilerDS">Instance of Filer dataset for a given Filer IP.</param>
    ''' <param name="ErrDS">Instance of ErrList dataset to store error messages</param>
    ''' <remarks></remarks>
    Public Sub RunErrorCheck(ByVal FilerDS As FilerDataSet, ByRef ErrDS As ErrorList, Optional ByVal FeatureAdvanced As Boolean = True)

        ' Runs every rule set against the dataset in a fixed order, and all of them append to the
        ' same list. Clearing the list first means it holds only this run's findings, and the
        ' order of the calls sets the order of the rows. The shelf-mapping, switch and
        ' unassigned-shelf checks act only when the global Feature_Advanced flag is set. The run
        ' ends with the cabinet slot collision check and the application space check defined
        ' below.
        ErrDS.List.Clear()

        ' aggregate check.
        ErrorCheck_Aggregates.Check_Aggrs(FilerDS, ErrDS)
        ' volume check.
        ErrorCheck_Volumes.Check_Volumes(FilerDS, ErrDS)
        ' luns check.
        ErrorCheck_LUNs.Check_LUNs(FilerDS, ErrDS)
        ' disks check.
        ErrorCheck_Disks.Check_Disks(FilerDS, ErrDS)

        ErrorCheck_Disks.Check_ShelfMapping(FilerDS, ErrDS)
        ErrorCheck_Disks.Check_FMCDiskMapping(FilerDS, ErrDS)
        ErrorCheck_Disks.check_UnAssignedDisks(FilerDS, ErrDS)
        ErrorCheck_iGroups.Check_iGroups(FilerDS, ErrDS)
        ErrorCheck_SnapMirror.Check_SnapMirror(FilerDS, ErrDS)

        ErrorCheck_MultiStore.Check_MultiStore(FilerDS, ErrDS)

        ErrorCheck_Hosts.Check_Hosts(FilerDS, ErrDS)

        ErrorCheck_SAN.Check_SAN(FilerDS, ErrDS)
        ErrorCheck_SAN.Check_Zoning(FilerDS, ErrDS)
        ErrorCheck_SAN.Check_SAN_Connectivity(FilerDS, ErrDS)


        CabinetCollisionCheck(FilerDS, ErrDS)

        ApplicationStorageSpaceCheck(FilerDS, ErrDS)

    End Sub

    ''' <summary>
    ''' Copied from VMHLPER.vb CheckForCabinetSlotCollisions2 with two differences,
    ''' 1) by default if there is a collision get the 3rd one as well, not just the second one, o
    ''' 2) does not attempt to hide it from being displayed, like it does at the Sizing Event.  
    ''' For some reason, diskshelf collisions are ok in Sizing Event, but not ok in the planning event?
    ''' I didn't try to figure it out so it is still coded into this method.
    ''' Eventually these should just be combined.
    ''' 2.2
    ''' </summary>
    ''' <param name="FilerDS"></param>
    ''' <param name="myErrDS"></param>
    ''' <remarks></remarks>
    Private Sub CabinetCollisionCheck(ByVal FilerDS As FilerDataSet, ByRef myErrDS As ErrorList)
        Dim cabinet As Long
        Dim slot As Long
        Dim clusterID As Long
        Dim helper As DBHelper
        Dim msg As String
        Dim hidden As Boolean = False
        Dim StackID As Long
        Dim StackNumber As Long
        Dim disksShelfID As Long
        Dim numberOfSlotsOccupied As Long
        ' Each shelf is tested as taking up 3 cabinet slots from its CabinetSlot position, so two
        ' shelves less than 3 slots apart can collide.
        numberOfSlotsOccupied = 3

        helper = New DBHelper(FilerDS)
        'For each Storage system
        For Each StorageSys As FilerDataSet.StorageSystemRow In FilerDS.StorageSystem.Rows
            clusterID = StorageSys.ClusterID
            'For each Disk Shelf in the Storage system.
            For Each ds As FilerDataSet.DiskShelfRow In StorageSys.GetDiskShelfRows()
                slot = ds.CabinetSlot
                cabinet = ds.Cabinet
                disksShelfID = ds.DiskShelfID

                'get shelf stackID for the error list
                Dim ss As FilerDataSet.ShelfStackRow
                ss = ds.ShelfStackRow
                If Not ss Is Nothing Then
                    StackID = ss.StackID
                    StackNumber = ss.StackNumber
                    'check for collision with the slot occupied taking in account the # of slots used
                    If helper.CheckForCabinetSlotCollisions2(clusterID, cabinet, slot, disksShelfID, numberOfSlotsOccupied) Then
                        msg = "Cabinet slot position collides on " & StorageSys.ClusterName & " Stack " & StackNumber & "."
                        myErrDS.List.AddListRow(StackID, msg, StorageSys.ClusterName, "DiskShelf Position Collision", " Stack " & StackNumber, "Warning")
                    End If

                End If

            Next
        Next

    End Sub
    ''' <summary>
    ''' Adds a Warning for each application whose allocated space, as worked out by SpaceCalculator,
    ''' is strictly less than StorageReqSize. Equal values pass, and the two numbers are compared as
    ''' they come, with no unit conversion. The host column is left empty.
    ''' </summary>
    Private Sub ApplicationStorageSpaceCheck(ByVal FilerDS As FilerDataSet, ByRef myErrDS As ErrorList)
        Dim indicator As String
        Dim allocatedSpace As Double
        Dim subCat As String
        Dim requiredSpace As Double
        Dim spaceCalc As New SpaceCalculator(FilerDS)
        For Each appl As FilerDataSet.ApplicationRow In FilerDS.Application
            requiredSpace = appl.StorageReqSize
            allocatedSpace = spaceCalc.getApplicationAllocatedSpace(appl)
            If allocatedSpace < requiredSpace Then
                subCat = "Application"
                indicator = "Application do not have enough space allocated to meet the required space. "
                myErrDS.List.AddListRow(appl.AppID, indicator, "", subCat, appl.AppName, "Warning")
            End If
        Next
    End Sub
End Module
