Imports System.Math
Imports CalreRix
Imports Visio = Microsoft.Office.Interop.Visio

''' <summary>
''' Draws one Visio page for each fabric metro-cluster storage system, showing the rear cabling:
''' both controllers with their cards, the FC switches, every disk shelf grouped into per-stack
''' boxes, the lines between them, and a legend. DoRearView_FMC drives the sequence. Each stage
''' fills or reads shared Visio_Utils dictionaries, keyed by hostname, "hostname:slot", switch name
''' or stack ID. Later stages look up shapes placed by earlier ones, so controllers and switches
''' must be dropped before the connection and shelf stages run. StackCountA and StackCountB are
''' module-level counters that DrawShelfFMC advances to number the stack boxes on each side.
''' </summary>
Module Visio_RearView_FMC

    Dim ClusterName As String
    Private loops As Long
    Private scale As Long
    Public shelfrow1_y_fmc As Long
    Public shelfrow2_y_fmc As Long
    Public shelfrow3_y_fmc As Long
    Public shelfrow4_y_fmc As Long
    Public shelfrow5_y_fmc As Long
    Public shelfrow6_y_fmc As Long
    Public shelfcol1A_x_fmc As Long
    Public shelfcol2A_x_fmc As Long
    Public shelfcol3A_x_fmc As Long
    Public shelfcol1B_x_fmc As Long
    Public shelfcol2B_x_fmc As Long
    Public shelfcol3B_x_fmc As Long
    Public start_x_fmc As Long
    Public start_y_fmc As Long
    Public colspace_fmc As Long
    Public looptable_row1_y_fmc As Long
    Public looptable_row2_y_fmc As Long
    Public y_upper As Double
    Public y_lower As Double
    Private cname As String
    ''' <summary>
    ''' Counts the A-side stacks (and, on the next line, the B-side stacks) already given a loop
    ''' box; DoRearView_FMC resets both to 0 before any shelf is drawn, so the next new stack gets
    ''' count + 1.
    ''' </summary>
    Dim StackCountA As Long = 1
    Dim StackCountB As Long = 1

    ' Display a new rear view
    Public Sub DoRearView_FMC(ByVal FilerDS As FilerDataSet)

        ' Each qualifying storage system gets its own page, and the shared shape dictionaries are
        ' cleared for each system, so names from one cluster never resolve to shapes on an earlier
        ' page.
        For Each drStorageSys As FilerDataSet.StorageSystemRow In VisioEngine.drStorageSystem
            ' These Continue For statements skip only this iteration, so a system whose fabric
            ' metro-cluster flag is null or False gets no page while later systems are still drawn.
            If Not (drStorageSys.IsFabricMetroClusterNull()) Then

                If drStorageSys.FabricMetroCluster = False Then
                    Continue For
                End If
            Else
                Continue For
            End If


            StackCountA = FilerDS.ShelfStack.Select("ClusterID = " & drStorageSys.ClusterID).Length
            StackCountB = FilerDS.ShelfStack.Select("ClusterID = " & drStorageSys.ClusterID).Length
            StackCountA = 1
            StackCountB = 1

            ' The module-level ClusterName supplies both the page name and the title passed to
            ' make_new_page below.
            ClusterName = drStorageSys.ClusterName

            ' ControllerShapes must be emptied for each system, because visoutput_filers_rear_fmc
            ' throws when a hostname is already registered.
            Visio_Utils.ControllerShapes.Clear()

            'clear StackCoordinate dictionary

            Visio_Utils.fmcStackCoordinates.Clear()

            ' Starting both counters at 0 makes DrawShelfFMC give the first stack on each side box
            ' number 1, the second box 2, and so on.
            StackCountA = 0
            StackCountB = 0

            ' clear dictionary PCICardShapes
            Visio_Utils.PCICardShapes.Clear()

            ' clear dictionary FCSwitchShapes
            Visio_Utils.FCSwitchShapes.Clear()

            ' make a new page
            currentPageObj = make_new_page("Cabling Diagram for " & ClusterName, "Cabling Diagram for " & ClusterName, FilerDS.Project(0).ProjectName)

            ' now set the intitial scale to 3/4 inch per foot
            change_scale_to_34inch_per_foot()
            SetScale(0.75)

            ' Draw the Filers
            visoutput_filers_rear_fmc(FilerDS, drStorageSys.PrimaryFilerID, False)
            ' The primary controller goes on the left at x 45 and the partner on the right at x
            ' 130; both are registered in ControllerShapes, which the connection stage reads.
            visoutput_filers_rear_fmc(FilerDS, drStorageSys.PartnerFilerID, True)

            ' Draw the FCSwitches
            visoutput_fcswitch_rear_fmc(FilerDS, drStorageSys.ClusterID)

            ' This must follow both the controller and the switch drawing, because it only links
            ' shapes it finds in FCSwitchShapes, ControllerShapes and PCICardShapes; the shelves
            ' come after it because DrawShelfFMC looks up switch shapes to cable each stack's
            ' first shelf.
            visoutput_fcswitchConnections(FilerDS, drStorageSys.ClusterID)
            ' display all disk shelves and controllers
            visoutput_shelves_rear_fmc(FilerDS, drStorageSys.PrimaryFilerID)



            ' draw a line to separate the A and B stacks
            Dim I_liner As Visio.Shape = currentPageObj.DrawLine(87.6, 126, 87.6, 12)
            ' The divider at x 87.6 runs from y 126 down to 12, between the A switches at x 72.5
            ' and the B switches at x 101.5; its weight is set as a formula string in the
            ' line-weight cell.
            I_liner.CellsSRC(Visio.VisSectionIndices.visSectionObject, Visio.VisRowIndices.visRowLine, Visio.VisCellIndices.visLineWeight).FormulaU = "2.16 pt"


            'Legend
            FMC_legend()

        Next
    End Sub
    ''' <summary>
    ''' Picks a rear-view shelf master by matching ShelfType with Like patterns that contain no
    ''' wildcards, so the whole pattern must match; any other type falls back to the mk2 FC master.
    ''' The master is dropped at (x, y) and the shelf ID is stored in the ShelfID shape property.
    ''' </summary>
    Public Function make_shelf_rear_fmc(ByVal ShelfType As String, ByVal ShelfID As Integer, ByVal x As Double, ByVal y As Double) As Visio.Shape
        Dim shape_y_adj As Integer
        Dim shape_x_adj As Integer
        Dim ShelfShape As Visio.Shape
        Dim MasterName As Object
        Dim NewShape As Visio.Shape
        Dim mastershapename As String

        mastershapename = "DS14mk2 FC empty rear"
        If ShelfType Like "mk2 FC" Then
            mastershapename = "DS14mk2 FC empty rear"
        ElseIf ShelfType Like "mk2 AT" Then
            mastershapename = "DS14mk2 AT empty rear"
        ElseIf ShelfType Like "mk4" Then
            mastershapename = "DS14mk4 FC empty rear"
        End If

        ' Draw the shape
        MasterName = disks_Stencil.Masters.ItemU(mastershapename)
        NewShape = currentPageObj.Drop(disks_Stencil.Masters.ItemU(mastershapename), x, y)
        shape_x_adj = 41
        ' add the shelfid property
        NewShape.Cells("Prop.ShelfID.Value").FormulaU = """" & ShelfID & """"
        Return NewShape
    End Function
    ' draw a shelf and label it
    Public Sub visoutput_shelves_rear_fmc(ByVal FilerDS As FilerDataSet, ByVal ControllerID As Long)

        ' Lookup and shelves hanging off of primary controller. Use those to fund all
        ' stacks. Then get drawing of the shelves can be done stack by stack

        Dim ClusterID As Long = FilerDS.Filer.FindByFilerID(ControllerID).ClusterID
        ' Stacks are found through the given controller's cluster, so every stack in the cluster
        ' is drawn; the order Select returns decides which stack gets box 1, 2 and so on on each
        ' side.
        For Each drShelfStack As FilerDataSet.ShelfStackRow In FilerDS.ShelfStack.Select("ClusterID = " & ClusterID)
            For Each drShelf As FilerDataSet.DiskShelfRow In FilerDS.DiskShelf.Select("StackID = " & drShelfStack.StackID)
                DrawShelfFMC(FilerDS, drShelf.DiskShelfID)
            Next
        Next


    End Sub
    ' draw the fc switch on the rear view
    Public Sub visoutput_fcswitch_rear_fmc(ByVal FilerDS As FilerDataSet,
                                       ByVal ClusterID As Long)

        ' Places each of the cluster's switches by side and number: side A gives x 63 and side B x
        ' 92, each shifted by 9.5, while an even SwitchNumber gives y 60 and an odd one y 80; for
        ' example, switch 3 on side B lands at (101.5, 80).
        Dim drSwitch As FilerDataSet.FMCLusterSwitchRow
        For Each drSwitch In FilerDS.FMCLusterSwitch.Select("ClusterID = " & ClusterID)
            Dim sw_x As Double
            Dim sw_y As Double
            Dim new_shape As Visio.Shape
            ' get switch location
            If drSwitch.LocationAB = "A" Then
                sw_x = 63
            Else
                sw_x = 92
            End If
            If (drSwitch.SwitchNumber Mod 2) = 0 Then
                sw_y = 60
            Else
                sw_y = 80
            End If
            sw_x = sw_x + 9.5
            ' The master name is "Silkworm " plus the model, followed by ".full" for model 200E
            ' and by "full" appended directly otherwise, so a model 300 looks up "Silkworm
            ' 300full".
            Dim cname As String = "Silkworm " & drSwitch.FCSwitchRow.Model
            If drSwitch.FCSwitchRow.Model = "200E" Then
                cname = cname & ".full"
            Else
                cname = cname & "full"
            End If
            new_shape = currentPageObj.Drop(brocade_Stencil.Masters.Item(cname), sw_x, sw_y)
            ' The connection and shelf stages find switch shapes only through this switch-name
            ' key.
            Visio_Utils.FCSwitchShapes.Add(drSwitch.FCSwitchRow.Name, new_shape)
            Visio_Utils.label_switch_rear_fmc(new_shape, drSwitch.FCSwitchRow.Name, drSwitch.LocationAB)
        Next

    End Sub
    ''' <summary>
    ''' Walks every port of the cluster's switches and draws a line for each port whose
    ''' ConnectedItemType is 501 or 205; every other value, including 202, 203 and -1, draws
    ''' nothing.
    ''' </summary>
    Public Sub visoutput_fcswitchConnections(ByVal FilerDS As FilerDataSet,
                                      ByVal ClusterID As Long)

        Dim FCswitchShapeA As Visio.Shape = Nothing
        Dim FCswitchShapeB As Visio.Shape = Nothing

        For Each drFabric As FilerDataSet.FMCLusterSwitchRow In FilerDS.FMCLusterSwitch.Select("ClusterID = " & ClusterID)
            For Each drFCSwitchPort As FilerDataSet.FCSwitchPortRow In FilerDS.FCSwitchPort.Select("SwitchID = " & drFabric.SwitchID)
                Select Case drFCSwitchPort.ConnectedItemType
                    Case 501
                        ' For type 501, ConnectedItemID is looked up as another switch port, and
                        ' the line joins the two switches at the Port connection points named
                        ' after each port.
                        Dim srcSwitchPortRow As FilerDataSet.FCSwitchPortRow = FilerDS.FCSwitchPort.FindByPortID(drFCSwitchPort.ConnectedItemID)
                        Visio_Utils.FCSwitchShapes.TryGetValue(drFCSwitchPort.FCSwitchRow.Name, FCswitchShapeA)
                        Visio_Utils.FCSwitchShapes.TryGetValue(srcSwitchPortRow.FCSwitchRow.Name, FCswitchShapeB)
                        ' The line is drawn only when both switch shapes were found; Or evaluates
                        ' both tests, which does no harm here because neither test has side
                        ' effects.
                        If Not (FCswitchShapeA Is Nothing Or FCswitchShapeB Is Nothing) Then
                            Visio_Utils.Draw_ISL_line_FMC(FCswitchShapeA, "Connections.Port" & drFCSwitchPort.Name, FCswitchShapeB, "Connections.Port" & srcSwitchPortRow.Name, "RGB(108,108,255)")
                        End If

                    Case 205
                        ' Get Switch Port ID
                        Visio_Utils.FCSwitchShapes.TryGetValue(drFCSwitchPort.FCSwitchRow.Name, FCswitchShapeA)
                        ' For type 205, ConnectedItemID is looked up as a controller port.
                        Dim FCFilerPort As FilerDataSet.FilerPortRow = FilerDS.FilerPort.FindByPortID(drFCSwitchPort.ConnectedItemID)
                        ' A non-zero Slot means the port sits on a PCI card, looked up as
                        ' "hostname:slot"; the card's connection point uses only the second
                        ' character of the port name, so port "0a" in slot 3 of host h1 ends at
                        ' "Connections.Port_a" on card "h1:3".
                        If Not (FCFilerPort Is Nothing) AndAlso (FCFilerPort.Slot <> 0) Then
                            Visio_Utils.PCICardShapes.TryGetValue(FCFilerPort.FilerRow.Hostname & ":" & CInt(FCFilerPort.Slot), FCswitchShapeB)
                            Visio_Utils.DrawFCLineFMC(FCswitchShapeA, "Connections.Port" & drFCSwitchPort.Name, FCswitchShapeB, "Connections.Port_" & FCFilerPort.PortName.Substring(1, 1), "Blue")
                        ElseIf Not (FCFilerPort Is Nothing) Then
                            ' Slot 0 sends the line to the controller shape itself, at a
                            ' connection point built from the full port name, such as
                            ' "Connections.Port_0c".
                            Visio_Utils.ControllerShapes.TryGetValue(FCFilerPort.FilerRow.Hostname, FCswitchShapeB)
                            Visio_Utils.DrawFCLineFMC(FCswitchShapeA, "Connections.Port" & drFCSwitchPort.Name, FCswitchShapeB, "Connections.Port_" & FCFilerPort.PortName, "Blue")
                        End If

                    Case 202, 203, -1
                        ' break
                End Select
            Next
        Next

    End Sub
    ''' <summary>
    ''' Draws one controller at a fixed spot (x 45, or x 130 when partner is True, with y 65),
    ''' labels it on the matching side, registers it, and then draws its PCI cards.
    ''' </summary>
    Public Sub visoutput_filers_rear_fmc(ByVal FilerDS As FilerDataSet,
                                    ByVal ControllerID As Long,
                                    Optional ByVal partner As Boolean = False)

        Dim ChassisShape As Visio.Shape = Nothing
        Dim HeadShape As Visio.Shape
        Dim singleEnclosure As Boolean = False

        Dim drController As FilerDataSet.FilerRow = FilerDS.Filer.FindByFilerID(ControllerID)

        singleEnclosure = ASPEN_Util.isSingleEnclosure(drController.Model)


        ' These numbers are for really big FC shelves, so ok to hardcode
        Dim driver_x As Double
        If partner Then
            driver_x = 130
        Else
            driver_x = 45
        End If

        Dim driver_y As Double = 65


        ' Models in a single enclosure first get a chassis shape, stored as "<hostname> Chassis"
        ' unless that key already exists; the head is then placed inside the chassis instead of
        ' being dropped on its own.
        If singleEnclosure = True Then

            Dim chassihostname As String = drController.Hostname & " Chassis"
            ' Make the Chassis
            ChassisShape = make_chassis_rear(driver_x, driver_y, drController.Model)

            If Not (ControllerShapes.ContainsKey(chassihostname)) Then
                ControllerShapes.Add(chassihostname, ChassisShape)
            End If
        End If

        'make the controller
        If singleEnclosure = False Then
            HeadShape = make_head_rear(driver_x, driver_y, drController.Model)
        Else
            HeadShape = make_head_rear_container(ChassisShape, drController.Model, False)
        End If

        'destination for message disk label
        Dim arcdestination As String = ""
        If partner = True Then
            arcdestination = drController.Hostname & " fix me"
        End If

        'label item
        If singleEnclosure = False Then
            ' The label goes on the chassis when there is one and otherwise on the head; partners
            ' are labelled on the right and primaries on the left.
            label_head_rear(HeadShape, drController.Hostname, IIf(partner, "Right", "Left"))

        Else
            label_head_rear(ChassisShape, drController.Hostname, IIf(partner, "Right", "Left"))

        End If

        ' Hostnames must be unique on a page: a second controller with the same hostname throws
        ' instead of overwriting the first entry.
        If Not (ControllerShapes.ContainsKey(drController.Hostname)) Then
            ControllerShapes.Add(drController.Hostname, HeadShape)
        Else
            Throw New Exception("Duplicate Controller names in Dictionary")
        End If

        ' Cards are drawn only after the head is registered, with the head shape passed as their
        ' anchor.
        DrawPCICards(FilerDS, HeadShape, ControllerID)
    End Sub
    ''' <summary>
    ''' Draws one shelf inside its stack's box, adds its two modules and its label, and, for the
    ''' first shelf in a stack, also cables the stack to that side's switches and drops a loop
    ''' table.
    ''' </summary>
    Public Sub DrawShelfFMC(ByVal FilerDS As FilerDataSet, ByVal diskShelfID As Long)
        Dim stackCoordinates As FMCShelfCoordinates
        Dim DBH = New DBHelper(FilerDS)
        Dim stackModule As String
        Dim stackLoopLowerConnControllerPortName As String
        Dim stackModuleUpper As String
        Dim stackLoopUpperConnControllerPortName As String
        Dim loopAPortConnControllerPortSlot As Long
        Dim loopBPortConnControllerPortSlot As Long
        Dim loopPortAModuleOutName As String
        Dim loopPortBModuleOutName As String
        Dim loopPortAModuleOutSlot As Long
        Dim loopPortBModuleOutSlot As Long
        Dim ShelfBoxShape As Visio.Shape
        Dim shelfModuleShapeA As Visio.Shape
        Dim shelfModuleShapeB As Visio.Shape
        Dim stackLoopLowerConnControllerID As Long
        Dim stackLoopUpperConnControllerID As Long
        Dim loopFrom As String
        Dim loopTo As String
        Dim stackLoopLowerModuleOutToCardName As String
        Dim stackLoopUpperModuleOutToCardName As String
        Dim shelf_x As Double
        Dim shelf_y As Double
        Dim drShelf As FilerDataSet.DiskShelfRow = Nothing

        stackCoordinates = New FMCShelfCoordinates

        drShelf = FilerDS.DiskShelf.FindByDiskShelfID(diskShelfID)


        ' These lookups fetch, for the shelf's stack, the controller, port and slot for module
        ' sides "A", "B", "OutA" and "OutB".
        stackModule = DBH.GetShelfModuleController(drShelf.StackID, "A")
        stackModuleUpper = DBH.GetShelfModuleController(drShelf.StackID, "B")
        stackLoopLowerConnControllerID = DBH.GetShelfModuleControllerID(drShelf.StackID, "A")
        stackLoopUpperConnControllerID = DBH.GetShelfModuleControllerID(drShelf.StackID, "B")
        stackLoopLowerConnControllerPortName = DBH.GetShelfModulePort(drShelf.StackID, "A")
        stackLoopUpperConnControllerPortName = DBH.GetShelfModulePort(drShelf.StackID, "B")
        loopPortAModuleOutName = DBH.GetShelfModulePort(drShelf.StackID, "OutA")
        loopPortBModuleOutName = DBH.GetShelfModulePort(drShelf.StackID, "OutB")
        loopAPortConnControllerPortSlot = DBH.GetShelfModuleControllerSlot(drShelf.StackID, "A")
        loopBPortConnControllerPortSlot = DBH.GetShelfModuleControllerSlot(drShelf.StackID, "B")
        loopPortAModuleOutSlot = DBH.GetShelfModuleControllerSlot(drShelf.StackID, "OutA")
        loopPortBModuleOutSlot = DBH.GetShelfModuleControllerSlot(drShelf.StackID, "OutB")


        ' Loop endpoints are "controller:port" strings; for example, controller ctl1 with port 2a
        ' gives "ctl1:2a".
        loopFrom = stackModule & ":" & stackLoopLowerConnControllerPortName
        loopTo = stackModuleUpper & ":" & stackLoopUpperConnControllerPortName

        ' The out-side names are built only when both out ports are known, and they cross sides:
        ' the lower name pairs the B-side controller with the OutA port, and the upper name pairs
        ' the A-side controller with the OutB port.
        If ((loopPortAModuleOutName IsNot Nothing) AndAlso (loopPortBModuleOutName IsNot Nothing)) Then
            stackLoopLowerModuleOutToCardName = stackModuleUpper & ":" & loopPortAModuleOutName
            stackLoopUpperModuleOutToCardName = stackModule & ":" & loopPortBModuleOutName
        Else
            stackLoopLowerModuleOutToCardName = Nothing
            stackLoopUpperModuleOutToCardName = Nothing
        End If

        ' A stack seen before reuses its stored box, so all its shelves share one box; a new stack
        ' takes the next number on its side, so with StackCountA at 2 a new A-side stack gets
        ' BoxNumber 3 and the counter moves to 3.
        If Not fmcStackCoordinates.TryGetValue(key:=drShelf.ShelfStackRow.StackID, value:=stackCoordinates) Then
            If drShelf.ShelfStackRow.LocationAB = "A" Then
                stackCoordinates.BoxNumber = StackCountA + 1
                stackCoordinates.Location = "A"
                StackCountA += 1

            Else
                stackCoordinates.BoxNumber = StackCountB + 1
                stackCoordinates.Location = "B"
                StackCountB += 1

            End If
            fmcStackCoordinates.Add(key:=drShelf.ShelfStackRow.StackID, value:=stackCoordinates)
        End If
        ' The box number and side map to a row and column, which, together with the ShelfID, give
        ' the shelf's position inside that box.
        Dim NewBox As FMCLoopBoxCoords = FMCLoopboxLocation(stackCoordinates.BoxNumber, stackCoordinates.Location)
        shelf_x = shelf_x_fmc(NewBox.row, NewBox.column, drShelf.ShelfID)
        shelf_y = shelf_y_fmc(NewBox.row, NewBox.column, drShelf.ShelfID)
        ShelfBoxShape = Visio_RearView_V2.make_shelf_rear(drShelf.ShelfModel, drShelf.ShelfID, shelf_x, shelf_y)
        ' Both modules are added to every shelf, but only the first shelf's modules are cabled
        ' below.
        shelfModuleShapeA = add_shelf_module(ShelfBoxShape, drShelf.ShelfModel, "A")
        shelfModuleShapeB = add_shelf_module(ShelfBoxShape, drShelf.ShelfModel, "B")
        label_shelf_rear_fmc(ShelfBoxShape, drShelf.DiskType, drShelf.Cabinet, drShelf.CabinetSlot)

        If DBH.isShelfFirstInStack(drShelf.DiskShelfID) Then

            Dim swPortAName As String = Nothing
            Dim swPortBName As String = Nothing
            Dim loopinfo_x As Double
            Dim loopinfo_y As Double

            ' Any exception raised while cabling or building the loop table is caught and ignored,
            ' so the shelf stays on the page without those parts.
            Try
                ' Only switches in the same cluster and on the same side as the stack are
                ' considered, so A-side stacks cable only to A switches.
                For Each drFabric As FilerDataSet.FMCLusterSwitchRow In FilerDS.FMCLusterSwitch.Select("ClusterID = " & drShelf.ShelfStackRow.ClusterID & " AND LocationAB = '" & drShelf.ShelfStackRow.LocationAB & "'")

                    Dim sw_shape As Visio.Shape = Nothing

                    Visio_Utils.FCSwitchShapes.TryGetValue(drFabric.FCSwitchRow.Name, sw_shape)
                    If sw_shape IsNot Nothing Then
                        ' Even-numbered switches connect to module A's LoopIn and odd-numbered
                        ' switches to module B's, both at the port number stored on the stack, in
                        ' orange; a switch with no drawn shape is skipped and its name stays
                        ' Nothing.
                        If (drFabric.SwitchNumber Mod 2) = 0 Then
                            swPortAName = drFabric.FCSwitchRow.Name
                            DrawFCLineFMC(shelfModuleShapeA, "Connections.LoopIn", sw_shape, "Connections.Port" & drShelf.ShelfStackRow.SwitchPortName, "RGB(255,153,0)")
                        Else
                            swPortBName = drFabric.FCSwitchRow.Name
                            DrawFCLineFMC(shelfModuleShapeB, "Connections.LoopIn", sw_shape, "Connections.Port" & drShelf.ShelfStackRow.SwitchPortName, "RGB(255,153,0)")
                        End If
                    End If
                Next
                loopinfo_x = loopinfo_x_fmc(NewBox.row, NewBox.column, drShelf.ShelfID)
                loopinfo_y = loopinfo_y_fmc(NewBox.row, NewBox.column, drShelf.ShelfID)
                ' Each table row reads switch name, ":Port" and the stack's port, for example
                ' "swA2:Port5"; a missing switch name concatenates as an empty string, giving
                ' ":Port5".
                make_loopinfo_table(swPortAName & ":Port" & drShelf.ShelfStackRow.SwitchPortName, swPortBName & ":Port" & drShelf.ShelfStackRow.SwitchPortName, loopinfo_x, loopinfo_y, Nothing, Nothing)

            Catch ex As Exception
            End Try

        End If

        ' Loop boxes for both sides are drawn only while handling the shelf whose DiskShelfID is
        ' 1, so they appear once per page when such a shelf exists.
        If drShelf.DiskShelfID = 1 Then

            make_loopbox_fmc(drShelf.StackID, "A")
            make_loopbox_fmc(drShelf.StackID, "B")
        End If

    End Sub
    ''' <summary>
    ''' Builds the legend from three sample connectors. The orange "Shelf to Switch" connector sits
    ''' at y 8in and the blue "Controller to Switch" connector at y 6in, both spanning x 120in to
    ''' 140in. The red "ISL" connector spans x 145in to 165in at y 8in.
    ''' </summary>
    Public Sub FMC_legend()

        Dim legend_shape As Visio.Shape

        legend_shape = currentPageObj.Drop(ess_Stencil.Masters.ItemU("OrangeFlexi Interconn"), 1, 5)
        legend_shape.Characters.Text = "Shelf to Switch"

        ' Setting the 1-D begin and end cells overrides the drop point, so the (1, 5) drop
        ' position matters only until these lines run.
        legend_shape.CellsSRC(Visio.VisSectionIndices.visSectionObject, Visio.VisRowIndices.visRowXForm1D, Visio.VisCellIndices.vis1DBeginX).FormulaU = "120in"
        legend_shape.CellsSRC(Visio.VisSectionIndices.visSectionObject, Visio.VisRowIndices.visRowXForm1D, Visio.VisCellIndices.vis1DBeginY).FormulaU = "8in"
        legend_shape.CellsSRC(Visio.VisSectionIndices.visSectionObject, Visio.VisRowIndices.visRowXForm1D, Visio.VisCellIndices.vis1DEndX).FormulaU = "140in"
        legend_shape.CellsSRC(Visio.VisSectionIndices.visSectionObject, Visio.VisRowIndices.visRowXForm1D, Visio.VisCellIndices.vis1DEndY).FormulaU = "8in"
        legend_shape.CellsSRC(9, 0, 1).FormulaU = "0 in"
        legend_shape.CellsSRC(9, 0, 0).FormulaU = "Width/2"
        legend_shape.CellsSRC(242, 0, 0).FormulaU = "1"


        legend_shape = currentPageObj.Drop(ess_Stencil.Masters.ItemU("Blue.Flexi Interconn"), 1, 5)
        legend_shape.Characters.Text = "Controller to Switch"

        legend_shape.CellsSRC(Visio.VisSectionIndices.visSectionObject, Visio.VisRowIndices.visRowXForm1D, Visio.VisCellIndices.vis1DBeginX).FormulaU = "120in"
        legend_shape.CellsSRC(Visio.VisSectionIndices.visSectionObject, Visio.VisRowIndices.visRowXForm1D, Visio.VisCellIndices.vis1DBeginY).FormulaU = "6in"
        legend_shape.CellsSRC(Visio.VisSectionIndices.visSectionObject, Visio.VisRowIndices.visRowXForm1D, Visio.VisCellIndices.vis1DEndX).FormulaU = "140in"
        legend_shape.CellsSRC(Visio.VisSectionIndices.visSectionObject, Visio.VisRowIndices.visRowXForm1D, Visio.VisCellIndices.vis1DEndY).FormulaU = "6in"
        ' The same three cell formulas are applied to each connector, so the three legend entries
        ' render alike.
        legend_shape.CellsSRC(9, 0, 1).FormulaU = "0 in"
        legend_shape.CellsSRC(9, 0, 0).FormulaU = "Width/2"
        legend_shape.CellsSRC(242, 0, 0).FormulaU = "1"

        legend_shape = currentPageObj.Drop(ess_Stencil.Masters.ItemU("Red.Flexi Interconn"), 1, 5)
        legend_shape.Characters.Text = "ISL"

        legend_shape.CellsSRC(Visio.VisSectionIndices.visSectionObject, Visio.VisRowIndices.visRowXForm1D, Visio.VisCellIndices.vis1DBeginX).FormulaU = "145in"
        legend_shape.CellsSRC(Visio.VisSectionIndices.visSectionObject, Visio.VisRowIndices.visRowXForm1D, Visio.VisCellIndices.vis1DBeginY).FormulaU = "8in"
        legend_shape.CellsSRC(Visio.VisSectionIndices.visSectionObject, Visio.VisRowIndices.visRowXForm1D, Visio.VisCellIndices.vis1DEndX).FormulaU = "165in"
        legend_shape.CellsSRC(Visio.VisSectionIndices.visSectionObject, Visio.VisRowIndices.visRowXForm1D, Visio.VisCellIndices.vis1DEndY).FormulaU = "8in"

        legend_shape.CellsSRC(9, 0, 0).FormulaU = "Width/2"
        legend_shape.CellsSRC(9, 0, 1).FormulaU = "0 in"
        legend_shape.CellsSRC(242, 0, 0).FormulaU = "1"

    End Sub
End Module
