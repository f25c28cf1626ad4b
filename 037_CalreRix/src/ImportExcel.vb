Imports Aspose.Cells
Imports System.IO
Imports com.galdalor.nserror
Imports System.windows.forms
Imports com.galdalor.pelnevan.synergy.dbapi20

''' <summary>
''' Reads a workbook whose sheets are named Controller, Disks, Aggregate, Flexvol, Qtree, LUN, Host
''' and HBA, and writes the rows into the shared FilerDataSet. A row that matches an existing record
''' is edited in place; any other row is added as a new record. Skipped rows are collected as
''' messages and shown together at the end.
''' </summary>
Public Class ImportExcel
    Dim objWorkbook As New Workbook
    ''' <summary>
    ''' Holds the lines shown in the warning box. The first entry is the header line that MessageLog
    ''' adds, and every entry ends with a CRLF.
    ''' </summary>
    Dim arrMessage As New ArrayList
    ''' <summary>
    ''' Holds the IDs of records created or updated during this import. Later sheets check
    ''' references against these lists, so a row may only refer to items that the same workbook
    ''' imported. A reference to a record that is only in the dataset is reported as "does not
    ''' exists in the spreadsheet".
    ''' </summary>
    Dim arrControllers As New ArrayList
    Dim arrAggregates As New ArrayList
    Dim arrFlexVol As New ArrayList
    Dim arrQTree As New ArrayList
    Dim arrHost As New ArrayList

    ''' <summary>
    ''' These flags gate the dependent sheets in ImportDataFromExcel. A flag becomes True once at
    ''' least one row of its sheet has been written.
    ''' </summary>
    Dim IsControllerImported As Boolean
    Dim IsDisksImported As Boolean
    Dim IsAggregateImported As Boolean
    Dim IsFlexVolImported As Boolean
    Dim IsHostImported As Boolean
    ''' <summary>
    ''' This is the same dataset instance that the caller holds, so every import is visible to the
    ''' caller at once. dbHelper wraps the same instance for its ID lookups.
    ''' </summary>
    Dim filerDS As FilerDataSet
    Dim dbHelper As DBHelper

    ''' <summary>
    ''' dbHelper is built over the very dataset passed in, so its lookups see rows as soon as the
    ''' import methods add them.
    ''' </summary>
    Public Sub New(ByRef filerDS As FilerDataSet)
        Me.filerDS = filerDS
        dbHelper = New DBHelper(filerDS)
    End Sub

    ''' <summary>
    ''' Sheets are handled in the order they appear in the workbook, not in a fixed order. Each
    ''' dependent sheet is imported only if the sheets it needs came earlier and imported at least
    ''' one row. For example, a Flexvol sheet placed before the Aggregate sheet is skipped with no
    ''' message.
    ''' </summary>
    Public Sub ImportDataFromExcel(ByVal FileName As String)
        If objWorkbook Is Nothing Then
            objWorkbook = New Workbook
            arrMessage = New ArrayList
            arrControllers = New ArrayList
            arrAggregates = New ArrayList
            arrFlexVol = New ArrayList
            arrQTree = New ArrayList
            arrHost = New ArrayList
        End If
        Dim sw As Stopwatch = New Stopwatch
        sw.Start()

        Try
            ' Only an IOException is caught here, for example when the workbook is still open in
            ' another program; the user then gets a hint to close it.
            objWorkbook.Open(FileName) 'opening the file

            Dim number = objWorkbook.Worksheets.Count 'count how many sheets

            Dim sheet As Worksheet
            ' These flags are cleared before each import, so a dependent sheet never relies on an
            ' earlier run having imported its parents.
            IsControllerImported = False : IsAggregateImported = False : IsFlexVolImported = False : IsHostImported = False
            ' Sheet names are compared with = and must match exactly, including case, such as
            ' "Flexvol" and "Qtree".
            For Each sheet In objWorkbook.Worksheets
                If sheet.Name = "Controller" Then
                    ImportControllers(sheet)
                    If Not IsControllerImported Then
                        MessageLog("No Controller imported")
                    End If
                ElseIf sheet.Name = "Disks" Then
                    ' Disk shelves get their ClusterID from a controller, so this sheet is read
                    ' only after the Controller sheet has imported rows.
                    If IsControllerImported Then
                        ImportDisks(sheet)
                        If Not IsDisksImported Then
                            MessageLog("No Disk imported")
                        End If
                    End If
                ElseIf sheet.Name = "Aggregate" Then
                    If IsControllerImported Then
                        ImportAggregate(sheet)
                        If Not IsAggregateImported Then
                            MessageLog("No Aggregate imported")
                        End If
                    End If
                ElseIf sheet.Name = "Flexvol" Then
                    ' A volume needs both a filer and an aggregate that were imported in this run.
                    If IsControllerImported AndAlso IsAggregateImported Then
                        ImportFlexVol(sheet)
                        If Not IsFlexVolImported Then
                            MessageLog("No FlexVol imported")
                        End If
                    End If
                ElseIf sheet.Name = "Qtree" Then
                    ' Qtrees and LUNs both hang off volumes, so they need the whole chain of
                    ' controller, aggregate and volume.
                    If IsControllerImported AndAlso IsAggregateImported AndAlso IsFlexVolImported Then
                        ImportQTree(sheet)
                    End If
                ElseIf sheet.Name = "LUN" Then
                    If IsControllerImported AndAlso IsAggregateImported AndAlso IsFlexVolImported Then
                        ImportLUN(sheet)
                    End If
                ElseIf sheet.Name = "Host" Then
                    ' Hosts do not depend on storage objects, so this sheet is always imported,
                    ' whatever its position in the workbook.
                    ImportHost(sheet)
                    If Not IsHostImported Then
                        MessageLog("No Host imported")
                    End If
                ElseIf sheet.Name = "HBA" Then
                    ' An HBA row is attached to a host by HostID, so this sheet runs only after
                    ' hosts have been imported.
                    If IsHostImported Then
                        ImportHBA(sheet)
                    End If
                End If
            Next sheet

            ' The collected messages are joined into one text. Each message already ends with a
            ' CRLF, so the dialog shows one skipped row per line.
            Dim totalMsg As String = ""
            For Each msg As String In arrMessage
                totalMsg &= msg
            Next msg

            sw.Stop()
            ' The time is in seconds; for example, 2350 ms is shown as 2.35.
            MsgBox("Import completed in: " & sw.ElapsedMilliseconds / 1000, _
    MsgBoxStyle.OkOnly, "Excel Import Completed")
            If totalMsg <> "" Then
                MsgBox(totalMsg, MsgBoxStyle.Information, "Warning(s)")
            End If
            ' This marks every added or edited row in the dataset as unchanged once the import
            ' succeeds.
            filerDS.AcceptChanges()
        Catch e As IOException
            MsgBox("Unable to read the file :" & FileName & ". If it is opened now, close it first and re-import it.", MsgBoxStyle.Information, "Import Error")
        End Try
    End Sub

    ''' <summary>
    ''' Each row becomes a storage system plus one filer, or a storage system plus two filers when a
    ''' cluster partner is given. Every filer written here gets its ports and its vfiler0. Rows are
    ''' matched to existing filers by hostname.
    ''' </summary>
    Private Sub ImportControllers(ByVal sheet As Worksheet)
        ' MaxDataRow is the zero-based index of the last row with data. A value of 1 means only
        ' the header row exists, so there is nothing to import.
        If sheet.Cells.MaxDataRow = 1 Then Return

        ' Export starts at row index 1 and column index 1, and that first row supplies the column
        ' names used below. For example, with MaxDataRow = 5 the header sits at row index 1 and
        ' the data at row indexes 2 to 5, giving 4 DataRows. Column A is never read.
        Dim dtSheet As DataTable = sheet.Cells.ExportDataTable(1, 1, sheet.Cells.MaxDataRow, sheet.Cells.MaxDataColumn, True)
        ' rowIndex counts data rows from 1, so the Row(n) in messages is the nth data row, not the
        ' sheet's own row number.
        Dim rowIndex As Integer = 1
        For Each row As DataRow In dtSheet.Rows
            ' The header text must match these column names exactly.
            Dim controllerName As String = row("Hostname").ToString
            Dim clusterPartner As String = row("Cluster Partner").ToString
            Dim Model As String = row("Model").ToString
            Dim version As String = row("ONTAP Version").ToString
            ' Hostname, Model and ONTAP Version are required. Cluster Partner is optional and
            ' decides whether this is an HA pair.
            If controllerName <> "" AndAlso Model <> "" AndAlso version <> "" Then
                Dim foundRows() As FilerDataSet.FilerRow
                ' See if the record already exists in the database
                foundRows = DirectCast(filerDS.Filer.Select("HostName = '" & controllerName & "'"), FilerDataSet.FilerRow())
                Dim primaryNewRecord As Boolean = False
                ' The platform record gives RackUnits and SDS_SingleEnclosureCluster, which are
                ' used later to place the partner controller.
                Dim galdalorPlatform As DataManagerBasics.PlatformModelRow = SynergyDataManager.getInstance.getGaldaLorPlatform(Model)
                Dim filerRow0 As FilerDataSet.FilerRow
                Dim ssRow0 As FilerDataSet.StorageSystemRow
                ' An existing filer is edited together with the storage system it belongs to. That
                ' storage system is found through the filer's ClusterID.
                If foundRows.Length >= 1 Then
                    filerRow0 = foundRows(0)
                    ssRow0 = filerDS.StorageSystem.FindByClusterID(filerRow0.ClusterID)
                    ssRow0.BeginEdit()
                    filerRow0.BeginEdit()
                    primaryNewRecord = False
                Else
                    ssRow0 = filerDS.StorageSystem.NewStorageSystemRow
                    filerRow0 = filerDS.Filer.NewFilerRow
                    primaryNewRecord = True
                End If

                '   See if the model name is OK
                Dim mm As DataManagerBasics = SynergyDataManager.getInstance.getDataManagerBasics()
                ' A model that is not in the PlatformModel table skips the whole row, and no
                ' storage system or filer is added.
                If mm.PlatformModel.Select("Name = '" & Model & "'").Length = 0 Then
                    MessageLog("Tab 'Controller' Row(" & rowIndex & ")-> Model " & Model & " does not exists in the system")
                Else
                    Dim partnerNewRecord As Boolean = False ' so as not to get a compile warning
                    ' Is this a CFO?
                    Dim isHA As Boolean = IIf(Not clusterPartner = "", True, False)
                    Dim filerRow1 As FilerDataSet.FilerRow
                    If isHA Then
                        ' A new pair gets a fresh partner row. An existing one reuses the filer
                        ' that the storage system records as its partner.
                        If primaryNewRecord Then
                            filerRow1 = filerDS.Filer.NewFilerRow
                        Else
                            filerRow1 = filerDS.Filer.FindByFilerID(ssRow0.PartnerFilerID)
                        End If
                        ssRow0.Clustered = True
                        ' For example, a controller "a" with partner "b" gives the cluster name
                        ' "a/b". A single controller keeps its own name.
                        ssRow0.ClusterName = controllerName & "/" & clusterPartner
                    Else
                        ssRow0.Clustered = False
                        ssRow0.ClusterName = controllerName
                    End If
                    ssRow0.Model = Model
                    ' With cluster name "a/b", model "M" and version "V" this gives "a/b (MHA) -
                    ' V". A single controller gives "a (M) - V".
                    ssRow0.ToolTip = ssRow0.ClusterName & " (" & ssRow0.Model & IIf(isHA, "HA)", ")") & " - " & version
                    Dim clusterID As UInteger
                    If clusterID <> ssRow0.ClusterID Then
                        clusterID = ssRow0.ClusterID
                    End If
                    ' The ID is read before AddFilerRow. An ADO.NET auto-increment column already
                    ' has its value once NewFilerRow returns, so the storage system can point at
                    ' both filers before they are added.
                    Dim primaryID As UInteger = filerRow0.FilerID
                    ssRow0.PrimaryFilerID = primaryID
                    Dim partnerID As UInteger
                    If isHA Then
                        ' An existing single controller that is now given a partner has no partner
                        ' row yet, so one is created here.
                        If filerRow1 Is Nothing Then
                            filerRow1 = filerDS.Filer.NewFilerRow
                        End If
                        partnerID = filerRow1.FilerID
                        ssRow0.PartnerFilerID = partnerID
                    End If
                    ' The storage system is added before the filers, so the ClusterID they copy
                    ' refers to a row that exists.
                    If primaryNewRecord Then
                        filerDS.StorageSystem.AddStorageSystemRow(ssRow0)
                    Else
                        ssRow0.EndEdit()
                    End If
                    filerRow0.Hostname = controllerName
                    filerRow0.ClusterPartner = clusterPartner
                    filerRow0.Clustered = isHA
                    filerRow0.Model = Model
                    filerRow0.ONTAPVersion = version
                    filerRow0.ClusterID = clusterID
                    ' The primary controller is always placed in cabinet 1, slot 18.
                    filerRow0.Cabinet = 1
                    filerRow0.CabinetSlot = 18
                    filerRow0.SoftwareDiskOwnership = isHA
                    If primaryNewRecord Then
                        filerDS.Filer.AddFilerRow(filerRow0)
                    Else
                        filerRow0.EndEdit()
                    End If
                    ' CInt is needed because ArrayList.Contains compares with Equals. A boxed
                    ' UInteger never equals the Integer that GetFilerIDbyHostname returns in the
                    ' later sheets.
                    arrControllers.Add(CInt(primaryID))
                    IsControllerImported = True
                    ' MakePorts runs before MakeVfiler0 because it creates the default IP space
                    ' that the vfiler0 row looks up.
                    MakePorts(filerRow0)
                    MakeVfiler0(filerRow0)
                    ''''''''''''''''''''''''''
                    '  maybe the second (backup) controller
                    ''''''''''''''''''''''''''
                    If isHA Then
                        ' The partner mirrors the primary's model, version, cluster and
                        ' disk-ownership setting, with the two hostnames swapped.
                        filerRow1.Hostname = clusterPartner
                        filerRow1.ClusterPartner = controllerName
                        filerRow1.Clustered = isHA
                        filerRow1.Model = Model
                        filerRow1.ONTAPVersion = version
                        filerRow1.ClusterID = clusterID
                        'Filers in 3RU chassis as CFO live in 2 different chasiis, so .... hardcode cabinet/slot for now
                        If galdalorPlatform.RackUnits > 3 Then
                            filerRow1.Cabinet = 2
                            filerRow1.CabinetSlot = 18
                        Else
                            filerRow1.Cabinet = 1
                            If Not galdalorPlatform.IsSDS_SingleEnclosureClusterNull() AndAlso galdalorPlatform.SDS_SingleEnclosureCluster Then
                                filerRow1.CabinetSlot = 0
                            Else
                                filerRow1.CabinetSlot = 21
                            End If
                        End If
                        filerRow1.SoftwareDiskOwnership = isHA
                        ' A partner row that is not yet in the table is added, and an existing
                        ' partner ends its edit.
                        If filerRow1.RowState = DataRowState.Detached Then
                            filerDS.Filer.AddFilerRow(filerRow1)
                        Else
                            filerRow1.EndEdit()
                        End If
                        ' Both filers of a pair count as imported, so the later sheets may name
                        ' either hostname.
                        arrControllers.Add(CInt(partnerID))
                        MakePorts(filerRow1)
                        MakeVfiler0(filerRow1)
                    End If
                End If

            Else
                ' The message lists every required column that was empty. For example, a missing
                ' Model and Version gives "'Model' 'ONTAP Version' is missing".
                MessageLog("Tab 'Controller' Row(" & rowIndex & ")-> " & _
                           IIf(controllerName = "", "'Controller' ", "") & _
                           IIf(Model = "", "'Model' ", "") & _
                           IIf(version = "", "'ONTAP Version' ", "") & _
                           "is missing")
            End If
            rowIndex += 1
        Next row
    End Sub

    ''' <summary>
    ''' Every valid row adds new DiskShelf rows for a controller from this run, and existing shelves
    ''' are never matched or replaced. Rows are checked in two steps: first the hostname must exist
    ''' in the dataset, then the filer must be one that this workbook imported.
    ''' </summary>
    Private Sub ImportDisks(ByVal sheet As Worksheet)
        If sheet.Cells.MaxDataRow = 1 Then Return

        Dim dtSheet As DataTable = sheet.Cells.ExportDataTable(1, 1, sheet.Cells.MaxDataRow, sheet.Cells.MaxDataColumn, True)
        Dim rowIndex As Integer = 1
        For Each row As DataRow In dtSheet.Rows
            Dim controllerName As String = row("Controller").ToString
            Dim diskType As String = row("Disk Size").ToString
            Dim shelfType As String = row("Shelf Type").ToString
            Dim NumberofShelves As String = row("Number of Shelves").ToString
            Dim DiskPerShelves As String = row("Disks Per Shelf").ToString
            ' All five columns are required, and any empty one is reported.
            If controllerName <> "" AndAlso diskType <> "" AndAlso shelfType <> "" AndAlso NumberofShelves <> "" AndAlso DiskPerShelves <> "" Then
                If filerDS.Filer.Select("HostName = '" & controllerName & "'").Length > 0 Then
                    ' This lookup returns an Integer, which is the same type arrControllers holds.
                    Dim filerID As Integer = dbHelper.GetFilerIDbyHostname(controllerName)
                    If arrControllers.Contains(filerID) Then
                        Try
                            Dim numberOfShelf As Long = 0
                            Dim diskPerShelf As Long = 0
                            ' If the shelf count is not numeric, CLng throws before any shelf is
                            ' added. The Catch below then reports the row.
                            numberOfShelf = CLng(NumberofShelves)
                            ' One shelf row is added per shelf. For example, "3" shelves with "24"
                            ' disks each gives three rows that each record 24 disks.
                            For i = 1 To numberOfShelf
                                Dim rowDiskShelf As FilerDataSet.DiskShelfRow = filerDS.DiskShelf.NewDiskShelfRow
                                rowDiskShelf.DiskType = diskType
                                rowDiskShelf.Disks = DiskPerShelves
                                rowDiskShelf.ShelfModel = shelfType
                                ' The position fields are zeroed instead of being read from the
                                ' sheet.
                                rowDiskShelf.Cabinet = 0
                                rowDiskShelf.CabinetSlot = 0
                                rowDiskShelf.ShelfID = 0
                                ' The shelf belongs to the controller's cluster, so both filers of
                                ' an HA pair share it.
                                rowDiskShelf.ClusterID = filerDS.Filer.FindByFilerID(filerID).ClusterID
                                filerDS.DiskShelf.AddDiskShelfRow(rowDiskShelf)
                            Next
                            ' This marks only the DiskShelf table's rows as unchanged, right after
                            ' each successful row.
                            filerDS.DiskShelf.AcceptChanges()
                            IsDisksImported = True
                        Catch ex As Exception
                            MessageLog("Tab 'Disks' Row(" & rowIndex & ")-> Controller " & controllerName & ": " & ex.Message)
                        End Try
                    Else
                        MessageLog("Tab 'Disks' Row(" & rowIndex & ")-> Controller " & controllerName & " does not exists in the spreadsheet")
                    End If
                Else
                    MessageLog("Tab 'Disks' Row(" & rowIndex & ")-> Controller " & controllerName & " does not exists in the system")
                End If
            Else
                MessageLog("Tab 'Disks' Row(" & rowIndex & ")-> " & _
                           IIf(controllerName = "", "'Controller' ", "") & _
                           IIf(diskType = "", "'Disk Size' ", "") & _
                           IIf(shelfType = "", "'Shelf Type' ", "") & _
                           IIf(NumberofShelves = "", "'Number of Shelves' ", "") & _
                           IIf(DiskPerShelves = "", "'Disks Per Shelf' ", "") & "is missing")
            End If
            rowIndex += 1
        Next row
    End Sub

    ''' <summary>
    ''' Each valid row creates or updates one aggregate and rebuilds its RAID groups from the disk
    ''' count and the RG size. The aggregate ID is recorded so the Flexvol sheet can refer to it.
    ''' </summary>
    Private Sub ImportAggregate(ByVal sheet As Worksheet)
        If sheet.Cells.MaxDataRow = 1 Then Return

        Dim dtSheet As DataTable = sheet.Cells.ExportDataTable(1, 1, sheet.Cells.MaxDataRow, sheet.Cells.MaxDataColumn, True)
        Dim rowIndex As Integer = 1
        For Each row As DataRow In dtSheet.Rows
            Dim controllerName As String = row("Controller").ToString
            Dim aggregateName As String = row("Aggregate Name").ToString
            Dim diskcount As String = row("Disk Count").ToString
            Dim raidtype As String = row("Raid Type").ToString
            Dim diskSize As String = row("Disk Size").ToString
            Dim rgsize As String = row("RG Size").ToString
            Dim snapresv As String = row("Snap Reserve %").ToString
            Dim snapLock As String = row("SnapLock").ToString
            Dim syncMirrored As String = row("SyncMirrored").ToString

            ' Snap Reserve %, SnapLock and SyncMirrored are optional. They are applied only when
            ' the cell is not empty.
            If controllerName <> "" AndAlso aggregateName <> "" AndAlso diskSize <> "" AndAlso diskcount <> "" AndAlso raidtype <> "" AndAlso rgsize <> "" Then
                If filerDS.Filer.Select("HostName = '" & controllerName & "'").Length > 0 Then
                    Dim filerID As Integer = dbHelper.GetFilerIDbyHostname(controllerName)
                    If arrControllers.Contains(filerID) Then
                        aggregateName = row("Aggregate Name").ToString
                        ' An aggregate is matched by name and owning filer, so two controllers may
                        ' each have an aggregate with the same name.
                        Dim foundRows() As FilerDataSet.AggregateRow = filerDS.Aggregate.Select("Name = '" & aggregateName & "' ANd FilerId = " & filerID)
                        Dim newRecord As Boolean = False
                        Dim row0 As FilerDataSet.AggregateRow
                        If foundRows.Length = 0 Then
                            row0 = filerDS.Aggregate.NewAggregateRow
                            newRecord = True
                        Else
                            row0 = foundRows(0)
                            ' An existing aggregate loses all its RAID groups, which are rebuilt
                            ' below from the sheet's values. AcceptChanges then removes the
                            ' deleted rows from the table.
                            For Each rr As FilerDataSet.RaidGroupRow In row0.GetRaidGroupRows
                                rr.Delete()
                            Next
                            filerDS.RaidGroup.AcceptChanges()
                            row0.BeginEdit()
                        End If
                        row0.FilerID = filerID
                        row0.Name = aggregateName
                        row0.Disks = diskcount
                        row0.DiskType = diskSize
                        row0.RAIDType = raidtype
                        row0.RGSize = rgsize
                        row0.AdvRGLayout = False

                        If snapresv <> "" Then : row0.SnapReserve = row("Snap Reserve %") : End If
                        If snapLock <> "" Then : row0.SnapLock = snapLock : End If
                        ' Only the exact text "Y" turns mirroring on. Any other non-empty value
                        ' turns it off.
                        If syncMirrored <> "" Then : row0.SyncMirrored = IIf(syncMirrored = "Y", True, False) : End If

                        ' calculate the usable size of the aggregate
                        Dim sc As Object = New SpaceCalculator(filerDS)
                        ' The calculator's result is divided by 1024 and rounded by CLng. For
                        ' example, 1536000 becomes "1500 GB".
                        row0.UsableSize = String.Format("{0:F0} GB", CLng(sc.AggrUsableSize(row0) / 1024))

                        Try
                            If newRecord Then
                                filerDS.Aggregate.AddAggregateRow(row0)
                            Else
                                row0.EndEdit()
                            End If
                            ' The group count is the disk count divided by the RG size, rounded
                            ' up. For example, 30 disks with RG size 16 gives 30 \ 16 = 1, plus 1
                            ' for the remainder 14, so 2 groups.
                            Dim rgCount As Integer = row0.Disks \ row0.RGSize
                            If row0.Disks Mod row0.RGSize > 0 Then : rgCount += 1 : End If
                            ' Every group in this aggregate records the same ONTAP-usable size for
                            ' its disk type.
                            Dim onTap_Disk As Long = WAFL.helperGetDiskOntapSize(row0.DiskType, filerDS)
                            For i = 0 To rgCount - 1
                                Dim RGrow As FilerDataSet.RaidGroupRow = filerDS.RaidGroup.NewRaidGroupRow
                                ' AggregateID is already set on a new row, as with all
                                ' auto-increment columns, so groups can be linked while the loop
                                ' runs.
                                RGrow.AggregateID = row0.AggregateID
                                RGrow.ONTAPSizeGB = onTap_Disk
                                RGrow.RGSize = row0.RGSize
                                filerDS.RaidGroup.AddRaidGroupRow(RGrow)
                                Dim RGDrow As FilerDataSet.RaidGroupDisksRow = filerDS.RaidGroupDisks.NewRaidGroupDisksRow
                                RGDrow.RAIDGroupID = RGrow.RAIDGroupID
                                RGDrow.DiskSize = row0.DiskType
                                ' Every group is full except the last. With 30 disks and size 16,
                                ' group 0 gets 16 disks and group 1 gets 30 - 16 = 14. With 32
                                ' disks, group 1 gets 32 - 16 = 16, since 16 > 16 is false.
                                If row0.Disks - i * row0.RGSize > row0.RGSize Then
                                    RGDrow.Disks = row0.RGSize
                                Else
                                    RGDrow.Disks = row0.Disks - i * row0.RGSize
                                End If
                                filerDS.RaidGroupDisks.AddRaidGroupDisksRow(RGDrow)
                                ' Each RAID group and its disk row are committed right away, so
                                ' later reads see them as unchanged rows.
                                RGrow.AcceptChanges()
                                RGDrow.AcceptChanges()
                            Next
                            ' The flag and the ID are set only once the aggregate and its RAID
                            ' groups are written, so the Flexvol sheet sees only those.
                            IsAggregateImported = True
                            arrAggregates.Add(row0.AggregateID)
                        Catch ex As Exception
                            MessageLog("Tab 'Aggregate' Row(" & rowIndex & ")-> Aggregate " & aggregateName & ": " & ex.Message)
                        End Try
                    Else
                        MessageLog("Tab 'Aggregate' Row(" & rowIndex & ")-> Controller " & controllerName & " does not exists in the spreadsheet")
                    End If
                Else
                    MessageLog("Tab 'Aggregate' Row(" & rowIndex & ")-> Controller " & controllerName & " does not exists in the system")
                End If
            Else
                MessageLog("Tab 'Aggregate' Row(" & rowIndex & ")-> " & _
                           IIf(controllerName = "", "'Controller' ", "") & _
                           IIf(aggregateName = "", "'Aggregate name' ", "") & _
                           IIf(diskSize = "", "'Disk Size' ", "") & _
                           IIf(diskcount = "", "'Disk Count' ", "") & _
                           IIf(raidtype = "", "'Raid Type' ", "") & _
                           IIf(rgsize = "", "'RG Size' ", "") & "is missing")
            End If
            rowIndex += 1
        Next row
    End Sub

    ''' <summary>
    ''' Each valid row creates or updates a FlexVol on a filer and an aggregate from this run. It
    ''' sets the size, the auto-size flag, the snap reserve and the usable space, and links the
    ''' volume to the filer's vfiler0.
    ''' </summary>
    Private Sub ImportFlexVol(ByVal sheet As Worksheet)
        If sheet.Cells.MaxDataRow = 1 Then Return

        Dim dtSheet As DataTable = sheet.Cells.ExportDataTable(1, 1, sheet.Cells.MaxDataRow, sheet.Cells.MaxDataColumn, True)
        Dim rowIndex As Integer = 1
        For Each row As DataRow In dtSheet.Rows
            Dim controllerName As String = row("Controller").ToString
            Dim aggregateName As String = row("Aggregate").ToString
            Dim volumeName As String = row("Volume Name").ToString
            Dim volumeSize As String = row("Volume Size (GB)").ToString
            Dim unit As String = row("Unit").ToString
            Dim snapresv As String = row("Snap Reserve %").ToString
            Dim securitystyle As String = row("SecurityStyle").ToString
            ' This header includes a trailing space and must match the sheet's column name
            ' exactly.
            Dim fractionreserve As String = row("Fractional Reserve % ").ToString

            If controllerName <> "" AndAlso aggregateName <> "" AndAlso volumeName <> "" AndAlso volumeSize <> "" AndAlso unit <> "" Then
                If filerDS.Filer.Select("HostName = '" & controllerName & "'").Length > 0 Then
                    ' The aggregate name is checked across all filers first. The filer-specific ID
                    ' is then looked up from both the controller name and the aggregate name.
                    If filerDS.Aggregate.Select("Name = '" & aggregateName & "'").Length > 0 Then
                        Dim filerID As Integer = dbHelper.GetFilerIDbyHostname(controllerName)
                        If arrControllers.Contains(filerID) Then
                            Dim aggregateID As Integer = dbHelper.GetAggregateIDByName(controllerName, aggregateName)
                            If arrAggregates.Contains(aggregateID) Then
                                Dim newRecord As Boolean = False
                                Dim row0 As FilerDataSet.FlexVolRow
                                ' A volume is matched by name and owning filer, and a match is
                                ' edited in place.
                                If filerDS.FlexVol.Select("Name = '" & volumeName & "' ANd FilerId = " & filerID).Length = 0 Then
                                    row0 = filerDS.FlexVol.NewFlexVolRow
                                    newRecord = True
                                Else
                                    row0 = filerDS.FlexVol.Select("Name = '" & volumeName & "' ANd FilerId = " & filerID)(0)
                                    row0.BeginEdit()
                                End If
                                row0.Name = volumeName
                                row0.FilerID = filerID
                                row0.AggregateID = aggregateID
                                row0.Size = volumeSize
                                ' A size of 0 means the volume is set to auto-size.
                                If row0.Size = 0 Then
                                    row0.AutoSize = True
                                Else
                                    row0.AutoSize = False
                                End If
                                row0.Unit = unit
                                If snapresv <> "" Then
                                    ' The sheet gives whole percentages, but the row stores a
                                    ' fraction. For example, 20 is stored as 0.2.
                                    row0.SnapReserve = CDbl(snapresv) / 100
                                Else
                                    ' An empty reserve becomes "0", so the usable-space
                                    ' calculation below can still convert it with CDbl.
                                    snapresv = 0
                                End If
                                ' Usable space is the size minus the snap reserve. For example,
                                ' 100 with a 20% reserve gives 100 * 0.8 = 80, and with no reserve
                                ' it stays 100.
                                row0.UsableSpace = CLng(volumeSize) * (1 - CDbl(snapresv) / 100)
                                row0.SecurityStyle = securitystyle
                                If fractionreserve <> "" Then
                                    row0.FractionalReserve = CDbl(fractionreserve)
                                End If
                                ' Every imported volume is assigned to the filer's vfiler0, which
                                ' ImportControllers created through MakeVfiler0.
                                row0.vFilerID = dbHelper.GetVfiler0ID(row0.FilerID)
                                Try
                                    If newRecord Then
                                        filerDS.FlexVol.AddFlexVolRow(row0)
                                    Else
                                        row0.EndEdit()
                                    End If
                                    ' The flag is set only after the add or edit succeeds, so a
                                    ' failure here does not enable the Qtree and LUN sheets.
                                    IsFlexVolImported = True
                                    ' The ID is recorded only after the add or edit succeeds, so
                                    ' the Qtree and LUN sheets see only written volumes.
                                    arrFlexVol.Add(row0.FlexVolID)
                                Catch ex As Exception
                                    MessageLog("Tab 'FlexVol' Row(" & rowIndex & ")-> Volume " & volumeName & ": " & ex.Message)
                                End Try
                            Else
                                MessageLog("Tab 'FlexVol' Row(" & rowIndex & ")-> Aggregate " & aggregateName & " does not exists in the spreadsheet")
                            End If
                        Else
                            MessageLog("Tab 'FlexVol' Row(" & rowIndex & ")-> Controller " & controllerName & " does not exists in the spreadsheet")
                        End If
                    Else
                        MessageLog("Tab 'FlexVol' Row(" & rowIndex & ")-> Aggregate " & aggregateName & " does not exists in the system")
                    End If
                Else
                    MessageLog("Tab 'FlexVol' Row(" & rowIndex & ")-> Controller " & controllerName & " does not exists in the system")
                End If
            Else
                MessageLog("Tab 'FlexVol' Row(" & rowIndex & ")-> " & _
                               IIf(controllerName = "", "'Controller' ", "") & _
                               IIf(aggregateName = "", "'Aggregate name' ", "") & _
                               IIf(volumeName = "", "'Volume Name' ", "") & _
                               IIf(volumeSize = "", "'Volume Size' ", "") & _
                               IIf(unit = "", "'Unit' ", "") & "is missing")
            End If
            rowIndex += 1
        Next row
    End Sub

    ''' <summary>
    ''' Each valid row creates or updates a qtree inside a volume from this run. The qtree ID is
    ''' recorded so that LUN rows can place themselves in it.
    ''' </summary>
    Private Sub ImportQTree(ByVal sheet As Worksheet)

        If sheet.Cells.MaxDataRow = 1 Then Return

        Dim dtSheet As DataTable = sheet.Cells.ExportDataTable(1, 1, sheet.Cells.MaxDataRow, sheet.Cells.MaxDataColumn, True)
        Dim rowIndex As Integer = 1
        For Each row As DataRow In dtSheet.Rows
            Dim controllerName As String = row("Controller").ToString
            Dim volume As String = row("Volume").ToString
            Dim QTreeName As String = row("Qtree Name").ToString
            Dim QTreeSecurity As String = row("Qtree Security").ToString
            ' All four columns are required, including Qtree Security.
            If controllerName <> "" AndAlso volume <> "" AndAlso QTreeName <> "" AndAlso QTreeSecurity <> "" Then
                If filerDS.Filer.Select("HostName = '" & controllerName & "'").Length > 0 Then
                    ' The volume name is first checked across all filers. GetVolumeIDbyName then
                    ' resolves it for this filer.
                    If filerDS.FlexVol.Select("Name = '" & volume & "'").Length > 0 Then
                        Dim filerID As Integer = dbHelper.GetFilerIDbyHostname(controllerName)
                        If arrControllers.Contains(filerID) Then
                            Dim volumeID As Integer = dbHelper.GetVolumeIDbyName(filerID, volume)
                            If arrFlexVol.Contains(volumeID) Then
                                Call dbHelper.CheckForNameCollision(volumeID, SDS_Globals.NodeType.FlexVolume, QTreeName, SDS_Globals.NodeType.Qtree, -1)
                                Dim newRecord As Boolean = False
                                Dim row0 As FilerDataSet.QtreeRow
                                ' The name-collision check decides whether a qtree with this name
                                ' already exists under the volume. If it does, that qtree is
                                ' looked up and edited instead of a second one being added.
                                If Not dbHelper.CheckForNameCollision(volumeID, SDS_Globals.NodeType.FlexVolume, QTreeName, SDS_Globals.NodeType.Qtree, -1) Then
                                    row0 = filerDS.Qtree.NewQtreeRow
                                    newRecord = True
                                Else
                                    Dim qtreeID As Integer = dbHelper.GetQtreeIDByName(filerID, volumeID, QTreeName)
                                    row0 = filerDS.Qtree.FindByQtreeID(qtreeID)
                                    row0.BeginEdit()
                                End If
                                row0.Name = QTreeName
                                row0.FilerID = filerID
                                row0.VolumeID = volumeID
                                row0.SecurityStyle = QTreeSecurity
                                Try
                                    If newRecord Then
                                        filerDS.Qtree.AddQtreeRow(row0)
                                    Else
                                        row0.EndEdit()
                                    End If
                                Catch ex As Exception

                                End Try
                                ' Only qtrees recorded here can be named by the LUN sheet.
                                arrQTree.Add(row0.QtreeID)
                            Else
                                MessageLog("Tab 'QTree' Row(" & rowIndex & ")-> Volume " & volume & " does not exists in the spreadsheet")
                            End If
                        Else
                            MessageLog("Tab 'QTree' Row(" & rowIndex & ")-> Controller " & controllerName & " does not exists in the spreadsheet")
                        End If
                    Else
                        MessageLog("Tab 'QTree' Row(" & rowIndex & ")-> Volume " & volume & " does not exists in the system")
                    End If
                Else
                    MessageLog("Tab 'QTree' Row(" & rowIndex & ")-> Controller " & controllerName & " does not exists in the system")
                End If
            Else
                MessageLog("Tab 'QTree' Row(" & rowIndex & ")-> " & _
                           IIf(controllerName = "", "'Controller' ", "") & _
                           IIf(volume = "", "'Volume name' ", "") & _
                           IIf(QTreeName = "", "'QTree Name' ", "") & _
                           IIf(QTreeSecurity = "", "'QTree Security' ", "") & "is missing")
            End If
            rowIndex += 1
        Next row
    End Sub


    ''' <summary>
    ''' Each valid row creates or updates a LUN in a volume from this run. The LUN goes either
    ''' straight into the volume or into one of its qtrees. After each LUN, the volume's sizes are
    ''' recalculated.
    ''' </summary>
    Private Sub ImportLUN(ByVal sheet As Worksheet)
        If sheet.Cells.MaxDataRow = 1 Then Return

        Dim dtSheet As DataTable = sheet.Cells.ExportDataTable(1, 1, sheet.Cells.MaxDataRow, sheet.Cells.MaxDataColumn, True)
        Dim rowIndex As Integer = 1
        For Each row As DataRow In dtSheet.Rows
            Dim controllerName As String = row("Controller").ToString
            Dim volume As String = row("Volume").ToString
            Dim qTree As String = row("Qtree").ToString
            Dim lunName As String = row("LUN Name").ToString
            Dim lunSize As String = row("LUN Size (GB)").ToString
            Dim unit As String = row("Unit").ToString
            Dim type As String = row("LUN Type").ToString
            ' Qtree and LUN Type are optional; the other five columns are required.
            If controllerName <> "" AndAlso volume <> "" AndAlso lunName <> "" AndAlso lunSize <> "" AndAlso unit <> "" Then
                If filerDS.Filer.Select("HostName = '" & controllerName & "'").Length > 0 Then
                    If filerDS.FlexVol.Select("Name = '" & volume & "'").Length > 0 Then
                        Dim filerID As Integer = dbHelper.GetFilerIDbyHostname(controllerName)
                        If arrControllers.Contains(filerID) Then
                            Dim volumeID As Integer = dbHelper.GetVolumeIDbyName(filerID, volume)
                            Dim canCreateLunWithQtreeId As Object = False
                            ' A value of -1 means the LUN sits directly in the volume, not in a
                            ' qtree.
                            Dim qtreeIDvalue As Integer = -1
                            If arrFlexVol.Contains(volumeID) Then
                                ' A named qtree must exist in the dataset under this filer and
                                ' volume, and it must also have been imported in this run.
                                ' Otherwise the row is skipped with a message.
                                If qTree <> "" Then
                                    If filerDS.Qtree.Select("FilerId = " & filerID & " and VolumeID = " & volumeID & " and Name = '" & qTree & "'").Length > 0 Then
                                        qtreeIDvalue = dbHelper.GetQtreeIDByName(filerID, volumeID, qTree)
                                        If arrQTree.Contains(qtreeIDvalue) Then
                                            If dbHelper.CheckForExistingQtreeLUNCombo(lunName, qtreeIDvalue, -1) Then
                                                canCreateLunWithQtreeId = True
                                            End If
                                        Else
                                            MessageLog("Tab 'LUN' Row(" & rowIndex & ")-> QTree " & qTree & " does not exists in the spreadsheet")
                                            rowIndex += 1
                                            Continue For
                                        End If
                                    Else
                                        MessageLog("Tab 'LUN' Row(" & rowIndex & ")-> QTree " & qTree & " does not exists in the system")
                                        rowIndex += 1
                                        Continue For
                                    End If
                                Else
                                    If dbHelper.CheckForExistingVolumeLUNCombo(lunName, volumeID, -1) Then : canCreateLunWithQtreeId = True : End If
                                End If
                                Dim newRecord As Boolean = False
                                Dim row0 As FilerDataSet.LUNRow
                                Dim RowLun() As FilerDataSet.LUNRow
                                ' An existing LUN is matched by filer, volume and name, so a LUN
                                ' that moves to another qtree of the same volume is updated, not
                                ' duplicated.
                                RowLun = filerDS.LUN.Select("FilerID = " & filerID & " AND VolumeID = " & volumeID & " AND Name = '" & lunName & "'")
                                If RowLun.Length > 0 Then
                                    row0 = RowLun(0)
                                    row0.BeginEdit()
                                Else
                                    row0 = filerDS.LUN.NewLUNRow
                                    newRecord = True
                                End If
                                row0.Name = lunName
                                row0.FilerID = filerID
                                row0.VolumeID = volumeID
                                row0.QtreeID = qtreeIDvalue
                                row0.Size = lunSize
                                row0.Unit = unit
                                ' An empty LUN Type leaves the type as it was: the column default
                                ' on a new row, or the earlier value on an edited row.
                                If type <> "" Then : row0.Type = type : End If
                                row0.PresetValue = "iGroup"
                                Try
                                    If newRecord Then
                                        filerDS.LUN.AddLUNRow(row0)
                                    Else
                                        row0.EndEdit()
                                    End If
                                    ' Sizes are recalculated after every LUN, so the volume
                                    ' reflects all LUNs added so far in the sheet.
                                    dbHelper.RecalcVolumeSizes(row0.VolumeID)
                                Catch ex As Exception

                                End Try
                            Else
                                MessageLog("Tab 'LUN' Row(" & rowIndex & ")-> Volume " & volume & " does not exists in the spreadsheet")
                            End If
                        Else
                            MessageLog("Tab 'LUN' Row(" & rowIndex & ")-> Controller " & controllerName & " does not exists in the spreadsheet")
                        End If
                    Else
                        MessageLog("Tab 'LUN' Row(" & rowIndex & ")-> Volume " & volume & " does not exists in the system")
                    End If
                Else
                    MessageLog("Tab 'LUN' Row(" & rowIndex & ")-> Controller " & controllerName & " does not exists in the system")
                End If
            Else
                MessageLog("Tab 'LUN' Row(" & rowIndex & ")-> " & _
                           IIf(controllerName = "", "'Controller' ", "") & _
                           IIf(volume = "", "'Volume name' ", "") & _
                           IIf(lunName = "", "'LUN Name' ", "") & _
                           IIf(lunSize = "", "'LUN Size' ", "") & _
                           IIf(unit = "", "'Unit' ", "") & "is missing")
            End If
            rowIndex += 1
        Next row
    End Sub

    ''' <summary>
    ''' Each valid row creates or updates a host, matched by hostname, and records its ID for the
    ''' HBA sheet. SnapDrive details are taken only for hosts whose OS text contains "Windows".
    ''' </summary>
    Private Sub ImportHost(ByVal sheet As Worksheet)

        ' Do not load a tab with only headers.
        '*******************************************
        If sheet.Cells.MaxDataRow = 1 Then Return
        '*******************************************

        Dim dtSheet As DataTable = sheet.Cells.ExportDataTable(1, 1, sheet.Cells.MaxDataRow, sheet.Cells.MaxDataColumn, True)
        Dim rowIndex As Integer = 1
        For Each row As DataRow In dtSheet.Rows
            Dim hostName As String = row("Hostname").ToString
            Dim hostOs As String = row("OS").ToString
            Dim ipAddress As String = row("IP Address").ToString
            Dim snapDriverVersion As String = ""
            Dim snapDriverSCA As String = ""
            ' Like does a case-sensitive match by default. Only one of the two listed version
            ' strings is stored, and the service account is read only for the first. Any other
            ' value leaves both fields empty.
            If hostOs Like "*Windows*" Then
                If row("SnapDrive Version").ToString = "SnapDrive for Windows 5" Then
                    snapDriverVersion = "SnapDrive for Windows 5"
                    snapDriverSCA = row("SnapDrive Service Account").ToString
                ElseIf row("SnapDrive Version").ToString = "SnapDrive for Windows 6" Then
                    snapDriverVersion = "SnapDrive for Windows 6"
                End If
            End If
            ' Only Hostname and OS are required. The IP address may be empty.
            If hostName <> "" AndAlso hostOs <> "" Then
                Dim newRecord As Boolean = False
                Dim row0 As FilerDataSet.HostRow
                If filerDS.Host.Select("Hostname = '" & hostName & "'").Length = 0 Then
                    row0 = filerDS.Host.NewHostRow
                    newRecord = True
                Else
                    row0 = filerDS.Host.Select("Hostname = '" & hostName & "'")(0)
                    row0.BeginEdit()
                End If
                row0.Hostname = hostName
                row0.OS = hostOs
                row0.IPAddress = ipAddress
                ' Both SnapDrive fields are always overwritten. Re-importing a host with a
                ' different OS or version therefore clears them.
                row0.SnapDrive = snapDriverVersion
                row0.SnapDriveSvcAccount = snapDriverSCA
                Try
                    If newRecord Then
                        filerDS.Host.AddHostRow(row0)
                    Else
                        row0.EndEdit()
                    End If
                    IsHostImported = True
                Catch ex As Exception

                End Try
                ' The ID is recorded whether or not the add succeeded, so HBA rows may still point
                ' at this host.
                arrHost.Add(row0.HostID)
            Else
                MessageLog("Tab 'Host' Row(" & rowIndex & ")-> " & _
                           IIf(hostName = "", "'Host Name' ", "") & _
                           IIf(hostOs = "", "'OS' ", "") & "is missing")
            End If
            rowIndex += 1
        Next row
    End Sub

    ''' <summary>
    ''' Each valid row creates or updates an HBA on a host from this run. The HBA is matched by its
    ''' name and HostID, so the same HBA name may appear under different hosts.
    ''' </summary>
    Private Sub ImportHBA(ByVal sheet As Worksheet)

        ' Do not load a tab with only headers.
        '*******************************************
        If sheet.Cells.MaxDataRow = 1 Then Return
        '*******************************************

        Dim dtSheet As DataTable = sheet.Cells.ExportDataTable(1, 1, sheet.Cells.MaxDataRow, sheet.Cells.MaxDataColumn, True)
        Dim rowIndex As Integer = 1
        For Each row As DataRow In dtSheet.Rows
            Dim hostName As String = row("Hostname").ToString
            Dim nbaName As String = row("HBA Name").ToString
            ' HBA Name and Hostname are both required. Address is read only after the host checks
            ' pass, and it may be empty.
            If hostName <> "" And nbaName <> "" Then
                If filerDS.Host.Select("HostName = '" & hostName & "'").Length > 0 Then
                    Dim hostID As Integer = dbHelper.GetHostIDbyName(hostName)
                    If arrHost.Contains(hostID) Then
                        Dim address As String = row("Address").ToString
                        Dim newRecord As Boolean = False
                        Dim row0 As FilerDataSet.HBARow
                        If filerDS.HBA.Select("HBADescription = '" & nbaName & "' AND HostID = " & hostID).Length = 0 Then
                            row0 = filerDS.HBA.NewHBARow
                            newRecord = True
                        Else
                            row0 = filerDS.HBA.Select("HBADescription = '" & nbaName & "' AND HostID = " & hostID)(0)
                            row0.BeginEdit()
                        End If

                        row0.HBADescription = nbaName
                        row0.HostID = hostID
                        row0.Address = address
                        Try
                            If newRecord Then
                                filerDS.HBA.AddHBARow(row0)
                            Else
                                row0.EndEdit()
                            End If
                        Catch ex As Exception

                        End Try
                    Else
                        MessageLog("Tab 'HBA' Row(" & rowIndex & ")-> Host " & hostName & " does not exists in the spreadsheet")
                    End If
                Else
                    MessageLog("Tab 'HBA' Row(" & rowIndex & ")-> Host " & hostName & " does not exists in the system")
                End If
            Else
                MessageLog("Tab 'HBA' Row(" & rowIndex & ")-> " & _
                           IIf(hostName = "", "'Host Name' ", "") & _
                           IIf(nbaName = "", "'HBA Name'  ", "") & "is missing")
            End If
            rowIndex += 1
        Next row
    End Sub

    ''' <summary>
    ''' The header line is added only with the first message. This keeps the warning dialog empty,
    ''' and hidden, when no row was skipped.
    ''' </summary>
    Private Sub MessageLog(ByVal message As String)
        If arrMessage.Count = 0 Then
            arrMessage.Add("Following rows not imported from the spreadsheet" & vbCrLf)
        End If
        arrMessage.Add(message & vbCrLf)
    End Sub


    ''' <summary>
    ''' Brings the filer's default IP space, Ethernet ports, network interfaces, management
    ''' interfaces and onboard FC ports in line with the counts in its platform record. Missing rows
    ''' are added, and rows beyond the platform's counts are deleted. It is called for every filer
    ''' written by ImportControllers, so it must be safe to run more than once on the same filer.
    ''' </summary>
    Public Sub MakePorts(ByVal fdr As FilerDataSet.FilerRow)
        Dim itr As Long
        Dim ethCount As Long = 0
        ' These are the highest port positions that the cleanup loops below walk to: 6 for
        ' Ethernet and 8 for onboard FC.
        Dim NBI_MAX_ETH As Long = 6
        Dim TargetFCCount As Long = 0
        Dim NBI_MAX_LIF As Long = 8
        Dim pciCount As Long
        Dim nicRow As FilerDataSet.NetworkInterfaceRow
        Dim fpRows() As FilerDataSet.FilerPortRow
        Dim nicRows() As FilerDataSet.NetworkInterfaceRow
        Dim ipsRow As FilerDataSet.IPSpaceRow
        Dim mode As String
        pciCount = 0

        ' The port counts come from the platform model, so changing a filer's model and
        ' re-importing it changes its ports.
        Dim spRow As DataManagerBasics.PlatformModelRow = SynergyDataManager.getInstance.getGaldaLorPlatform(fdr.Model)
        ethCount = spRow.EthernetPortCount
        TargetFCCount = spRow.FCPortCount
        pciCount = spRow.PCISlotCount

        ''''''''''''''''''''''''''
        ' ipspaces table
        '''''''''''''''''''''''''
        itr = 1

        ' add ipspaces if it doesn't exist
        If 0 = filerDS.IPSpace.Select("Name = 'default-ipspace' AND FilerID = " & fdr.FilerID).Length Then
            ' The default IP space is created first, because every interface row below looks up
            ' its ID through GetDefaultIPSpaceID.
            ipsRow = filerDS.IPSpace.NewIPSpaceRow
            ipsRow.FilerID = fdr.FilerID
            ipsRow.Name = "default-ipspace"
            filerDS.IPSpace.AddIPSpaceRow(ipsRow)
        End If

        ' Examine if e0a-e0p needed in FilerPort, NetworkInterface
        Do Until itr > ethCount
            ' For each position from 1 to ethCount, a FilerPort row and a NetworkInterface row
            ' with the same e0-prefixed name are added, but only when missing. Re-running
            ' therefore adds nothing twice.
            If 0 = filerDS.FilerPort.Select("PortName = 'e0" & ASPEN_Util.NumberTOPortLetter(itr) & "' AND FilerID = " & fdr.FilerID).Length Then
                filerDS.FilerPort.AddFilerPortRow(fdr, "e0" & ASPEN_Util.NumberTOPortLetter(itr), "Ethernet", "", "", False, 0, Nothing)
            End If
            If 0 = filerDS.NetworkInterface.Select("Name = 'e0" & ASPEN_Util.NumberTOPortLetter(itr) & "' AND FilerID = " & fdr.FilerID).Length Then
                Dim nbiRow As FilerDataSet.NetworkInterfaceRow = filerDS.NetworkInterface.NewNetworkInterfaceRow
                nbiRow.Name = "e0" & ASPEN_Util.NumberTOPortLetter(itr)
                nbiRow.IPSpaceID = dbHelper.GetDefaultIPSpaceID(fdr.FilerID)
                ' Ethernet interfaces use InterfaceType 300 and have no VLAN (-1) and no vif (-1).
                nbiRow.InterfaceType = 300
                nbiRow.VLANTag = -1
                nbiRow.vifID = -1
                nbiRow.FilerID = fdr.FilerID
                filerDS.NetworkInterface.AddNetworkInterfaceRow(nbiRow)
            End If
            itr += 1
        Loop

        ' Examine if e0m is needed in NetworkInterface
        If fdr.Model Like "FAS31*" Then
            ' Filer has e0m interface
            If 0 = filerDS.NetworkInterface.Select("Name = 'e0M' AND FilerID = " & fdr.FilerID).Length Then
                ' e0m doesn't exist - create row in NetworkInterface
                Dim nbiRow As FilerDataSet.NetworkInterfaceRow = filerDS.NetworkInterface.NewNetworkInterfaceRow
                ' Only models that match the Like pattern above get this extra interface. On any
                ' other model, an existing one is deleted.
                nbiRow.Name = "e0M"
                nbiRow.IPSpaceID = dbHelper.GetDefaultIPSpaceID(fdr.FilerID)
                nbiRow.InterfaceType = 300
                nbiRow.VLANTag = -1
                nbiRow.vifID = -1
                nbiRow.FilerID = fdr.FilerID
                filerDS.NetworkInterface.AddNetworkInterfaceRow(nbiRow)
            End If
        ElseIf filerDS.NetworkInterface.Select("Name = 'e0M' AND FilerID = " & fdr.FilerID).Length > 0 Then
            ' Filer is not supposed to have e0M - delete row from NetworkInterface
            Dim nbiRow As FilerDataSet.NetworkInterfaceRow = DirectCast(filerDS.NetworkInterface.Select("Name = 'e0M' AND FilerID = " & fdr.FilerID)(0), FilerDataSet.NetworkInterfaceRow)
            nbiRow.Delete()
        End If

        'delete the NetworkInterface entries that don't exist on the filer
        Do
            ' itr continues from ethCount + 1 up to NBI_MAX_ETH and deletes leftover port and
            ' interface rows. For example, with ethCount = 4, the rows at positions 5 and 6 are
            ' removed if present, which cleans up after a model with more ports.
            fpRows = DirectCast(filerDS.FilerPort.Select("PortName = 'e0" & ASPEN_Util.NumberTOPortLetter(itr) & "' AND FilerID = " & fdr.FilerID), FilerDataSet.FilerPortRow())
            If fpRows.Length = 1 Then
                fpRows(0).Delete()
            End If
            nicRows = DirectCast(filerDS.NetworkInterface.Select("Name = 'e0" & ASPEN_Util.NumberTOPortLetter(itr) & "' AND FilerID = " & fdr.FilerID), FilerDataSet.NetworkInterfaceRow())
            If nicRows.Length = 1 Then
                nicRows(0).Delete()
            End If
            itr += 1
        Loop Until itr > NBI_MAX_ETH

        ' The RLM interface is added once per filer, with InterfaceType 304 and no vif.
        If filerDS.NetworkInterface.Select("Name = 'RLM' AND FilerID = " & fdr.FilerID).Length = 0 And True Then
            nicRow = filerDS.NetworkInterface.NewNetworkInterfaceRow
            nicRow.Name = "RLM"
            nicRow.vifID = -1
            nicRow.FilerID = fdr.FilerID
            nicRow.InterfaceType = 304
            nicRow.IPSpaceID = dbHelper.GetDefaultIPSpaceID(nicRow.FilerID)
            filerDS.NetworkInterface.AddNetworkInterfaceRow(nicRow)
        End If
        ''''''''''''''''''''''''''''''''''
        '' Filerport Table
        ''''''''''''''''''''''''''''''''''
        itr = 1
        ' itr is reset to 1, then each onboard FC position up to the platform's FC count is
        ' created, or has its mode updated. Positions whose mode is neither Initiator nor Target
        ' are skipped.
        Do Until itr > TargetFCCount
            'This loop will create onboard devices 0a-0f for FCPorts
            Dim nodeName As String = "0" & ASPEN_Util.NumberTOPortLetter(itr)
            If OnBoardFCMode(nodeName) = SDS_Globals.PortMode.Initiator Then
                mode = "Initiator"
            ElseIf OnBoardFCMode(nodeName) = SDS_Globals.PortMode.Target Then
                mode = "Target"
            Else
                itr += 1
                Continue Do
            End If

            fpRows = DirectCast(filerDS.FilerPort.Select("PortName = '" & nodeName & "' and FilerID = " & fdr.FilerID), FilerDataSet.FilerPortRow())

            ' An existing onboard port keeps its row, gets the new mode, and has the change
            ' committed at once.
            If fpRows.Length > 0 Then
                fpRows(0).PortMode = mode
                fpRows(0).AcceptChanges()
                itr += 1
                Continue Do
            End If
            filerDS.FilerPort.AddFilerPortRow(fdr, nodeName, "FC", "", mode, False, 0, Nothing)
            itr += 1
        Loop

        ' The positions after TargetFCCount, up to NBI_MAX_LIF, are deleted. For example, with 4
        ' FC ports the onboard rows at positions 5 to 8 are removed.
        Do
            'This loop will remove extra onboard devices
            Dim nodeName As String = "0" & ASPEN_Util.NumberTOPortLetter(itr)
            fpRows = DirectCast(filerDS.FilerPort.Select("PortName = '" & nodeName & "' AND FilerID = " & fdr.FilerID), FilerDataSet.FilerPortRow())
            If fpRows.Length = 1 Then
                fpRows(0).Delete()
            End If
            itr += 1
        Loop Until itr > NBI_MAX_LIF
    End Sub
    ''' <summary>
    ''' Every onboard FC port is reported as Initiator, whatever the name, so the FC loop in
    ''' MakePorts always takes its first branch.
    ''' </summary>
    Public Function OnBoardFCMode(ByVal port As String) As SDS_Globals.PortMode
        Return SDS_Globals.PortMode.Initiator
    End Function
    ''' <summary>
    ''' Each filer gets exactly one vfiler0 row. The early return makes repeated imports leave the
    ''' existing row alone.
    ''' </summary>
    Private Sub MakeVfiler0(ByVal fdr As FilerDataSet.FilerRow)
        If filerDS.MultiStore.Select("FilerID = " & fdr.FilerID & " AND Name = 'vfiler0'").Length > 0 Then
            Return
        End If
        Dim msRow As FilerDataSet.MultiStoreRow = filerDS.MultiStore.NewMultiStoreRow
        msRow.FilerID = fdr.FilerID
        msRow.Name = "vfiler0"
        ' This uses the default IP space that MakePorts created, which is why ImportControllers
        ' calls MakePorts first.
        msRow.IPSpaceID = dbHelper.GetDefaultIPSpaceID(fdr.FilerID)
        filerDS.MultiStore.AddMultiStoreRow(msRow)
    End Sub

    ''' <summary>
    ''' Copies the blank workbook from the plugin's DocumentTemplates folder to the path the user
    ''' picks. An existing file at that path is overwritten, and a cancelled dialog copies nothing.
    ''' </summary>
    Public Sub ImportTemplate()
        Dim TemplatePath As String = ASPEN_Util.GetPluginDirectory & "\DocumentTemplates\" & "SDSImportWorkbook_Template.xls"
        Dim sfDialog As New SaveFileDialog
        sfDialog.FileName = "SDSImportWorkbook_Template.xls"
        If sfDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            File.Copy(TemplatePath, sfDialog.FileName, True)
        End If
    End Sub

End Class
