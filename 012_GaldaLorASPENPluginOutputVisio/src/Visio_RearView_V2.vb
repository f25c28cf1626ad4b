Imports Microsoft.Office.Interop

''' <summary>
''' Draws the rear view of every storage system in VisioEngine.drStorageSystem. For each one,
''' DoRearView starts a page, draws the primary controller and, if the system is clustered, the
''' partner. It then walks the cluster's shelf stacks and draws each shelf with its cables.
''' Controllers are stored in the shared ControllerShapes dictionary by hostname, and single chassis
''' under "&lt;cluster name&gt; Chassis"; PCI cards are stored in PCICardShapes. DrawShelf looks its
''' cable endpoints up in both, so the controllers must be on the page before its shelves. Module
''' state such as Is10Shelves, ClusterName, LoopCount and loop_count is set by one call and read by
''' later ones, and loop_count is reset each time a page starts.
''' </summary>
Module Visio_RearView_V2
    ''' <summary>
    ''' True when any stack of the current cluster holds more than four DS4243 shelves; it lowers
    ''' the number of stacks per page from 12 to 6.
    ''' </summary>
    Public Is10Shelves As Boolean = False
    Private ClusterName As String
    ''' <summary>
    ''' Number of shelf stacks in the current cluster, passed to StartNewPage.
    ''' </summary>
    Private LoopCount As Long = 1
    Private loops As Long
    Private scale As Long
    Public shelfrow1_y As Long
    Public shelfrow2_y As Long
    Public start_x As Long
    Public start_y As Long
    ''' <summary>
    ''' Number of distinct loops placed on the current page; DrawShelf uses it as the next slot and
    ''' moves to row 2 once it reaches max_columns.
    ''' </summary>
    Private loop_count As Long
    Public colspace As Long
    Public looptable_row1_y As Long
    Public looptable_row2_y As Long
    Public PageCount As Integer = 0
    Public y_upper As Double
    Public y_lower As Double
    Private cname As String
    ''' <summary>
    ''' Set for each shelf in DrawShelf; it decides whether ShelfID 0 or ShelfID 1 counts as the
    ''' shelf that gets the loop box.
    ''' </summary>
    Public IsDS4243Shelve As Boolean = False

    ' Locates orginial row and position of each loop (top/bottom)
    ' but then discards row and loop position to do shape numbering
    Sub DoRearView(ByVal FilerDS As CalreRix.FilerDataSet)
        Dim drCluster As CalreRix.FilerDataSet.StorageSystemRow
        Dim drStack As CalreRix.FilerDataSet.ShelfStackRow
        ' Each run draws a new document, so the shapes kept from an earlier run are dropped.
        ControllerShapes.Clear() : PCICardShapes.Clear()
        For Each drCluster In VisioEngine.drStorageSystem
            ' Both flags are cleared for each cluster so the shelf mix of one cluster does not
            ' change the layout of the next.
            Is10Shelves = False
            IsDS4243Shelve = False
            If Not drCluster.IsFabricMetroClusterNull AndAlso drCluster.FabricMetroCluster = True Then
                ' Continue For skips only this storage system and goes on to the next one.
                Continue For
            Else
                LoopCount = FilerDS.ShelfStack.Select("ClusterID = " & drCluster.ClusterID).Length
            End If
            ClusterName = drCluster.ClusterName
            For Each drStack In FilerDS.ShelfStack.Select("ClusterID = " & drCluster.ClusterID)
                ' Counts the DS4243 shelves in this stack: a stack with 5 such shelves sets
                ' Is10Shelves, while a stack with 4 does not.
                If FilerDS.DiskShelf.Select("StackId = " & CType(drStack, CalreRix.FilerDataSet.ShelfStackRow).StackID & " And ShelfModel like '*DS4243*'").Length > 4 Then
                    Is10Shelves = True
                End If
            Next
            PageCount = 0
            ' This needs at least one Project row, whose ProjectName is passed to the page.
            StartNewPage(ClusterName, CType(FilerDS.Project.Rows(0), CalreRix.FilerDataSet.ProjectRow).ProjectName, LoopCount, Is10Shelves)
            ' Starting at zero makes the first loop on the page land in column 0 of row 1.
            loop_count = 0
            ' Controllers are drawn first because DrawShelf finds its cable endpoints in the
            ' shapes that visoutput_filers_rear registers.
            visoutput_filers_rear(FilerDS, drCluster.PrimaryFilerID)
            If drCluster.Clustered = True Then
                visoutput_filers_rear(FilerDS, drCluster.PartnerFilerID, True)
            End If
            ' Only the primary filer ID is passed; visoutput_shelves_rear derives the cluster from
            ' it and draws every stack of that cluster.
            visoutput_shelves_rear(FilerDS, drCluster.PrimaryFilerID)
        Next
    End Sub
    ''' <summary>
    ''' Chooses a stencil master by substring tests taken in order, so the first match wins; a type
    ''' that matches none falls back to "DS14mk2 FC empty rear". For example, "DS4243 SATA" selects
    ''' "DS4243 SATA empty". The shape is dropped at x, y on currentPageObj, tagged with ShelfID and
    ''' returned.
    ''' </summary>
    Function make_shelf_rear(ByVal ShelfType As String, ByVal ShelfID As Integer, ByVal x As Double, ByVal y As Double) As Visio.Shape
        Dim master_name As String = "DS14mk2 FC empty rear"
        Dim master_obj As Object
        Dim shape_obj As Visio.Shape
        Dim row As Integer

        If ShelfType.Contains("mk2 FC") Then
            master_name = "DS14mk2 FC empty rear"
        ElseIf ShelfType.Contains("mk2 AT") Then
            master_name = "DS14mk2 AT empty rear"
        ElseIf ShelfType.Contains("mk4") Then
            master_name = "DS14mk4 FC empty rear"
        ElseIf ShelfType.Contains("DS4243 SAS") Then
            master_name = "DS4243 SAS empty"
        ElseIf ShelfType.Contains("DS4243 SATA") Then
            master_name = "DS4243 SATA empty"
        End If


        master_obj = disks_Stencil.Masters.ItemU(master_name)
        'Drop the shape
        shape_obj = currentPageObj.Drop(disks_Stencil.Masters.ItemU(master_name), x, y)
        '--Try to set Shape data --NB Zero-based
        row = 41 ''Shape Data row
        Try
                ' A master without a ShelfID shape data property raises an error here; the Catch
                ' ignores it so the dropped shape is still returned.
                shape_obj.Cells("Prop.ShelfID.Value").FormulaU = "" & ShelfID & ""
        Catch ex As Exception

        End Try
        Return shape_obj
    End Function
    ''' <summary>
    ''' Draws every stack of the controller's cluster and breaks to a new page by stack count.
    ''' DoRearView has already started the first page, so cntPage starts at 1.
    ''' </summary>
    Sub visoutput_shelves_rear(ByVal FilerDS As CalreRix.FilerDataSet, ByVal ControllerID As Long)
        Dim ClusterID As Long
        ClusterID = FilerDS.Filer.FindByFilerID(ControllerID).ClusterID

        Dim cntPage As Integer = 1
        Dim cntStack As Integer = 1
        Dim drStorageSystem As CalreRix.FilerDataSet.StorageSystemRow
        For Each drStack As CalreRix.FilerDataSet.ShelfStackRow In FilerDS.ShelfStack.Select("ClusterID = " & ClusterID)
            ' A new page is due when cntStack equals limit × cntPage + 1. With the limit of 12,
            ' stack 13 gives 13 − 12 = 1, so page 2 starts and cntPage becomes 2; the next break
            ' is at stack 25, since 25 − 24 = 1. With Is10Shelves the breaks fall at stacks 7, 13
            ' and so on.
            Dim NewPageNeeded As Boolean =
                (Is10Shelves AndAlso ((cntStack - (cntPage * 6)) = 1)) OrElse
                ((Not Is10Shelves AndAlso ((cntStack - (cntPage * 12)) = 1)))
            If NewPageNeeded Then
                ' Each new page repeats the controllers so the shelves on it have endpoints on the
                ' same page, and slot numbering restarts at column 0, row 1.
                loop_count = 0
                StartNewPage(ClusterName, CType(FilerDS.Project.Rows(0), CalreRix.FilerDataSet.ProjectRow).ProjectName, LoopCount, Is10Shelves)
                ' Index (0) needs ControllerID to be the PrimaryFilerID of some storage system.
                drStorageSystem = FilerDS.StorageSystem.Select("PrimaryFilerID = " & ControllerID)(0)
                visoutput_filers_rear(FilerDS, ControllerID)
                If drStorageSystem.Clustered = True Then
                    visoutput_filers_rear(FilerDS, drStorageSystem.PartnerFilerID, True)
                End If
                cntPage += 1
            End If
            For Each drDiskShelf As CalreRix.FilerDataSet.DiskShelfRow In FilerDS.DiskShelf.Select("StackID = " & drStack.StackID)
                DrawShelf(FilerDS, drDiskShelf.DiskShelfID)
            Next
            cntStack += 1
        Next
    End Sub
    ''' <summary>
    ''' Draws one controller's rear view at head1_x for the primary or head2_x for the partner,
    ''' registers it in ControllerShapes by hostname, and adds its PCI cards.
    ''' </summary>
    Sub visoutput_filers_rear(ByVal FilerDS As CalreRix.FilerDataSet, ByVal ControllerID As Long, Optional ByVal partner As Boolean = False)
        Dim headChassis As Visio.Shape = Nothing
        Dim head_shape As Visio.Shape
        Dim drFiler As CalreRix.FilerDataSet.FilerRow
        Dim dict_key_2 As String
        Dim dbTools As CalreRix.DBHelper = New CalreRix.DBHelper(FilerDS)
        Dim IsMetrocluster As Boolean = False
        Dim IsSingleEnclosure As Boolean = False
        drFiler = FilerDS.Filer.FindByFilerID(ControllerID)
        IsSingleEnclosure = CalreRix.ASPEN_Util.isSingleEnclosure(drFiler.Model)
        If Not drFiler.StorageSystemRow.IsStrechMetroClusterNull AndAlso drFiler.StorageSystemRow.StrechMetroCluster = True Then
            IsMetrocluster = True
        End If
        Dim head_x As Double
        If (Not partner) Then
            head_x = head1_x
        Else
            head_x = head2_x
        End If
        
        ' Both controllers of a single-enclosure system share one chassis, so both use the middle
        ' position. In a stretch MetroCluster each node keeps its own position.
        If IsSingleEnclosure And Not IsMetrocluster Then
            head_x = head1_middle_x
        End If

        Dim head_y As Double = Visio_Utils.head_y
        If IsSingleEnclosure Then
            Dim Temp As String
            Temp = dbTools.GetClusterNameByFilerID(drFiler.FilerID) & " Chassis"

            ' The chassis is built by the primary, or by every node in a MetroCluster. A
            ' non-MetroCluster partner reuses the chassis stored under the same key, so the
            ' primary must be drawn first or Item fails for a missing key.
            If (Not partner OrElse IsMetrocluster) Then
                headChassis = VisioEngine.make_chassis_rear(head_x, head_y, drFiler.Model)
                ' In a stretch MetroCluster both nodes build a chassis under the same cluster-name
                ' key; only the first chassis is stored.
                If Not ControllerShapes.ContainsKey((Temp)) Then
                    ControllerShapes.Add(Temp, headChassis)
                End If
            Else
                headChassis = ControllerShapes.Item((Temp))
            End If

        End If
        
        If Not IsSingleEnclosure Then
            head_shape = VisioEngine.make_head_rear(head_x, head_y, drFiler.Model)
        Else
            If IsMetrocluster Then
                ' A MetroCluster node always fills the first controller position of its own
                ' chassis; otherwise the partner takes the second position in the shared chassis.
                head_shape = VisioEngine.make_head_rear_container(headChassis, drFiler.Model, False)

            Else
                head_shape = VisioEngine.make_head_rear_container(headChassis, drFiler.Model, partner)
            End If
        End If

        dict_key_2 = ""
        If partner = True Then
            dict_key_2 = drFiler.Hostname & " fix me"
        End If
        ' Separate heads are labelled with their hostname. A shared chassis is labelled once, by
        ' the primary, with the cluster name.
        If Not IsSingleEnclosure OrElse IsMetrocluster Then
            VisioEngine.label_head_rear(head_shape, drFiler.Hostname, "Right")
        Else
            If Not partner Then
                VisioEngine.label_head_rear(headChassis, dbTools.GetClusterNameByFilerID(drFiler.FilerID), "Right")
            End If
        End If

        ' A second controller with the same hostname is reported through HandleEx and keeps the
        ' first shape.
        If Not ControllerShapes.ContainsKey(drFiler.Hostname) Then
            ControllerShapes.Add(drFiler.Hostname, head_shape)
        Else
            CalreRix.ASPEN_Util.HandleEx("Duplicate Controller names in Dictionary", True)
        End If

        DrawPCICards(FilerDS, head_shape, ControllerID)
    End Sub
    ''' <summary>
    ''' Draws one shelf, places it in the loop slot of its stack's A connection, and wires its
    ''' modules to controllers. DBHelper supplies the controller name, port and controller slot for
    ''' each of the stack's four module links: A and B inbound, OutA and OutB outbound.
    ''' </summary>
    Sub DrawShelf(ByVal FilerDS As CalreRix.FilerDataSet, ByVal diskShelfID As Long)
        Dim drDiskShelf As CalreRix.FilerDataSet.DiskShelfRow = Nothing
        Dim backShelfHeadShape1 As Visio.Shape = Nothing
        Dim backShelfHeadShape2 As Visio.Shape = Nothing
        Dim shelfcoord As ShelfCoordinates
        Dim dict_key As String
        Dim dict_key_2 As String
        Dim strOutLoopInfoCon0 As String
        Dim strOutLoopInfoCon1 As String
        Dim LoopHead0Slot As Long
        Dim LoopHead0StackSlot As String
        Dim Out0_HBASlot As Long
        Dim loop_slot_drawing As String = Nothing
        Dim LoopHead1StackSlot As String
        Dim Loop0NextShelfCon0 As String

        Dim loop_slot_drawing_2 As String = Nothing
        Dim LoopHead1Slot As Long
        Dim Out1_HBASlot As Long
        Dim Loop0NextShelfCon1 As String
        Dim strLoopInfoCon0 As String
        Dim strLoopInfoCon1 As String
        Dim asciinum As String

        Dim dbTools As CalreRix.DBHelper
        Dim drStorageSystem5 As CalreRix.FilerDataSet.StorageSystemRow

        Dim ShelfModulesnShape0 As Visio.Shape = Nothing
        Dim ShelfModulesnShape1 As Visio.Shape = Nothing

        dbTools = New CalreRix.DBHelper(FilerDS)
        drDiskShelf = FilerDS.DiskShelf.FindByDiskShelfID(diskShelfID)

        If drDiskShelf Is Nothing Then Exit Sub
        drStorageSystem5 = drDiskShelf.ShelfStackRow.StorageSystemRow

        strLoopInfoCon0 = dbTools.GetShelfModuleController(drDiskShelf.StackID, "A")
        strLoopInfoCon1 = dbTools.GetShelfModuleController(drDiskShelf.StackID, "B")
        strOutLoopInfoCon0 = dbTools.GetShelfModuleController(drDiskShelf.StackID, "OutA")
        strOutLoopInfoCon1 = dbTools.GetShelfModuleController(drDiskShelf.StackID, "OutB")

        LoopHead0StackSlot = dbTools.GetShelfModulePort(drDiskShelf.StackID, "A")
        LoopHead1StackSlot = dbTools.GetShelfModulePort(drDiskShelf.StackID, "B")
        Loop0NextShelfCon0 = dbTools.GetShelfModulePort(drDiskShelf.StackID, "OutA")
        Loop0NextShelfCon1 = dbTools.GetShelfModulePort(drDiskShelf.StackID, "OutB")

        LoopHead0Slot = dbTools.GetShelfModuleControllerSlot(drDiskShelf.StackID, "A")
        LoopHead1Slot = dbTools.GetShelfModuleControllerSlot(drDiskShelf.StackID, "B")
        Out0_HBASlot = dbTools.GetShelfModuleControllerSlot(drDiskShelf.StackID, "OutA")
        Out1_HBASlot = dbTools.GetShelfModuleControllerSlot(drDiskShelf.StackID, "OutB")

        ' "controller:port" of the A link identifies the loop, so every shelf in a stack shares
        ' one slot; dict_key_2 is the same key for the B link.
        dict_key = strLoopInfoCon0 & ":" & LoopHead0StackSlot
        dict_key_2 = strLoopInfoCon1 & ":" & LoopHead1StackSlot

        If Not Loop0NextShelfCon0 Is Nothing Then
            loop_slot_drawing = strOutLoopInfoCon0 & ":" & Loop0NextShelfCon0
        Else
            loop_slot_drawing = Nothing
        End If
        If Not Loop0NextShelfCon1 Is Nothing Then
            loop_slot_drawing_2 = strOutLoopInfoCon1 & ":" & Loop0NextShelfCon1
        Else
            loop_slot_drawing_2 = Nothing
        End If


        ' A shelf whose stack has no A controller or A port is not drawn at all.
        If strLoopInfoCon0 Is Nothing Or LoopHead0StackSlot Is Nothing Then Exit Sub

        ' Only the first shelf of a new loop takes a slot. If max_columns were 6, the seventh new
        ' loop (loop_count 6) would get column 0 in row 2.
        If Not loopaddress.TryGetValue(dict_key, shelfcoord) Then
            shelfcoord.Column = (loop_count Mod max_columns)
            If loop_count >= max_columns Then
                shelfcoord.Row = 2
            Else
                shelfcoord.Row = 1
            End If
            loopaddress.Add(dict_key, shelfcoord)
            loop_count = loop_count + 1
        End If

        'Works out which loop head has the current shelf connected on Con 0 and Con 1: backShelfHeadShape1 and 2
        backShelfHeadShape1 = Nothing
        backShelfHeadShape2 = Nothing
        ' A controller that is not found leaves its shape as Nothing.
        ControllerShapes.TryGetValue(strLoopInfoCon0, backShelfHeadShape1)
        If Not strLoopInfoCon1 Is Nothing Then
            ControllerShapes.TryGetValue(strLoopInfoCon1, backShelfHeadShape2)
        End If

        If drDiskShelf.ShelfModel.Contains("DS4243") Then
            IsDS4243Shelve = True
        Else
            IsDS4243Shelve = False
        End If

        'Add a shelf
        Dim shelfx As Double = shelf_x(shelfcoord.Row, shelfcoord.Column)
        Dim shelfy As Double = shelf_y(shelfcoord.Row, shelfcoord.Column, drDiskShelf.ShelfID)
        Dim shelfMaster As Visio.Shape = make_shelf_rear(drDiskShelf.ShelfModel, drDiskShelf.ShelfID, shelfx, shelfy)
        'Add a module, the left-most shelf furniture
        ShelfModulesnShape0 = add_shelf_module(shelfMaster, drDiskShelf.ShelfModel, "A")
        ' Module B is added only when the stack has a B path in either direction.
        If strLoopInfoCon1 IsNot Nothing OrElse strOutLoopInfoCon1 IsNot Nothing Then
            ShelfModulesnShape1 = add_shelf_module(shelfMaster, drDiskShelf.ShelfModel, "B")
        End If

        label_shelf_rear(shelfMaster, drDiskShelf.DiskType, drDiskShelf.Cabinet, drDiskShelf.CabinetSlot)

        ' Fabric MetroCluster shelves are placed and labelled but get no cables.
        If Not drStorageSystem5.IsFabricMetroClusterNull AndAlso drStorageSystem5.FabricMetroCluster = True Then Exit Sub

        Dim strConnectionPoint12 As String = String.Empty

        ' Only the first shelf in a stack gets the orange inbound cables. Slot 0 means a port on
        ' the controller itself, named by the stored port string.
        If dbTools.isShelfFirstInStack(drDiskShelf.DiskShelfID) Then

            strConnectionPoint12 = getShelfModuleConnectionPointStr(drDiskShelf.ShelfModel, ShelfModuleConnectionPoint.InPort)

            If LoopHead0Slot = 0 Then
                DrawFCLine2(ShelfModulesnShape0, strConnectionPoint12, backShelfHeadShape1, "Connections.Port_" & LoopHead0StackSlot, "RGB(255,153,0)", shelfcoord.Row, shelfcoord.Column, drDiskShelf.ShelfID, "A")
            Else
                ' For a PCI card, the port letter is the second character of the port string; "3a"
                ' gives "Connections.Port_a" on the card stored under "controller:slot".
                asciinum = LoopHead0StackSlot.Substring(1, 1)
                PCICardShapes.TryGetValue(strLoopInfoCon0 & ":" & LoopHead0Slot, backShelfHeadShape1)
                DrawFCLine2(ShelfModulesnShape0, strConnectionPoint12, backShelfHeadShape1, "Connections.Port_" & asciinum, "RGB(255,153,0)", shelfcoord.Row, shelfcoord.Column, drDiskShelf.ShelfID, "A")
            End If
            ' The B inbound cable is drawn only when the B controller shape was found.
            If Not backShelfHeadShape2 Is Nothing Then
                If LoopHead1Slot = 0 Then
                    DrawFCLine2(ShelfModulesnShape1, strConnectionPoint12, backShelfHeadShape2, "Connections.Port_" & LoopHead1StackSlot, "RGB(255,153,0)", shelfcoord.Row, shelfcoord.Column, drDiskShelf.ShelfID, "B")
                Else
                    asciinum = LoopHead1StackSlot.Substring(1, 1)
                    PCICardShapes.TryGetValue(strLoopInfoCon1 & ":" & LoopHead1Slot, backShelfHeadShape2)
                    DrawFCLine2(ShelfModulesnShape1, strConnectionPoint12, backShelfHeadShape2, "Connections.Port_" & asciinum, "RGB(255,153,0)", shelfcoord.Row, shelfcoord.Column, drDiskShelf.ShelfID, "B")
                End If
            End If
        End If

        If Not Loop0NextShelfCon0 Is Nothing Or Not Loop0NextShelfCon1 Is Nothing Then

            ' Only the last shelf in a stack gets the blue outbound cables back to the
            ' controllers, using the same onboard or PCI card port rules as the inbound cables.
            If dbTools.isShelfLastInStack(drDiskShelf.DiskShelfID) Then
                If strOutLoopInfoCon0 IsNot Nothing Then
                    ControllerShapes.TryGetValue(strOutLoopInfoCon0, backShelfHeadShape1)
                End If
                If strOutLoopInfoCon1 IsNot Nothing Then
                    ControllerShapes.TryGetValue(strOutLoopInfoCon1, backShelfHeadShape2)
                End If

                strConnectionPoint12 = getShelfModuleConnectionPointStr(drDiskShelf.ShelfModel, ShelfModuleConnectionPoint.OutPort)

                If Not Loop0NextShelfCon0 Is Nothing Then
                    If Out0_HBASlot > 0 Then
                        asciinum = Loop0NextShelfCon0.Substring(1, 1)
                        PCICardShapes.TryGetValue(strOutLoopInfoCon0 & ":" & Out0_HBASlot, backShelfHeadShape1)
                    Else
                        asciinum = Loop0NextShelfCon0
                    End If
                    DrawFCLine2(ShelfModulesnShape0, strConnectionPoint12, backShelfHeadShape1, "Connections.Port_" & asciinum, "RGB(108,108,255)", shelfcoord.Row, shelfcoord.Column, drDiskShelf.ShelfID, "A")
                End If
                If Not Loop0NextShelfCon1 Is Nothing AndAlso Not backShelfHeadShape2 Is Nothing Then
                    If Out1_HBASlot > 0 Then
                        asciinum = Loop0NextShelfCon1.Substring(1, 1)
                        PCICardShapes.TryGetValue(strOutLoopInfoCon1 & ":" & Out1_HBASlot, backShelfHeadShape2)
                    Else
                        asciinum = Loop0NextShelfCon1
                    End If
                    DrawFCLine2(ShelfModulesnShape1, strConnectionPoint12, backShelfHeadShape2, "Connections.Port_" & asciinum, "RGB(108,108,255)", shelfcoord.Row, shelfcoord.Column, drDiskShelf.ShelfID, "B")
                End If
            End If
        End If

        ' The loop box and loop table are drawn once per stack, at ShelfID 1 for DS14 shelves and
        ' ShelfID 0 for DS4243 shelves. The table sits 9.5 units left of that shelf.
        If (Not IsDS4243Shelve And drDiskShelf.ShelfID = 1) Or (IsDS4243Shelve And drDiskShelf.ShelfID = 0) Then
            make_loopbox(shelfx, shelfy, shelfcoord.Row)
            make_loopinfo_table(dict_key, dict_key_2, shelfx - 9.5, looptable_y(shelfcoord.Row, shelfcoord.Column), loop_slot_drawing, loop_slot_drawing_2)
        End If
    End Sub

End Module
