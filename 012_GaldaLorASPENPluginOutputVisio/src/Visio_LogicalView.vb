Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices
Imports CalreRix.FilerDataSet
Imports System.Text.RegularExpressions

Imports CalreRix

''' <summary>
''' Draws the logical storage view onto Visio pages. For each filer of each storage system it opens
''' a page, draws the legend and then lays out every aggregate on that filer. Each AggrContainer
''' first runs a layout pass. That pass sorts the volumes, cuts them into VolContainer pieces three
''' columns wide, and groups the pieces into AggrSubContainer blocks sized to a page.
''' logical_draw_aggrs then walks those blocks and starts new pages as space runs out. It draws the
''' aggregate frame and labels and has each block draw its volumes, which in turn draw their LUN
''' bars. Every shape goes onto the shared currentPageObj, and y values run downward from a page top
''' of 192.
''' </summary>
Module Visio_LogicalView

    ''' <summary>
    ''' Every filer row whose ClusterId matches a storage system row gets its own page titled with
    ''' its host name. The scale and legend are set before the aggregates so that all of them land
    ''' on that page.
    ''' </summary>
    Public Sub DoLogicalView(ByVal FilerDS As CalreRix.FilerDataSet)
        Dim frows As CalreRix.FilerDataSet.FilerRow()
        Dim hostname As String
        Dim frow As CalreRix.FilerDataSet.FilerRow
        Dim ssrow As CalreRix.FilerDataSet.StorageSystemRow

        For Each ssrow In drStorageSystem
            frows = FilerDS.Filer.Select("ClusterId = " & ssrow.ClusterID)
            For Each frow In frows
                hostname = frow.Hostname
                ' currentPageObj must be assigned before any drawing, because every drawing helper
                ' in this module draws onto that shared page object.
                currentPageObj = make_new_page("Logical Storage View " + hostname, "Logical Storage View for " + hostname, FilerDS.Project(0).ProjectName)
                change_scale_to_12inch_per_foot()
                logical_legend()
                logical_draw_aggrs(FilerDS, frow)
            Next
        Next
    End Sub

    '---------------------------------------------------------------
    'Aggregate Container containers 0 or more Volume containers
    '---------------------------------------------------------------
    Public Class AggrContainer
        ''' <summary>
        ''' The frame is 228 wide starting at x1 = 18, so it spans 18 to 246. That holds three
        ''' 72-wide volume columns at x 21, 96 and 171, as placed by VolContainer.SetAggrCoords.
        ''' </summary>
        Dim w As Double
        Dim MasterShape As Visio.Shape
        Dim volumecount As Long
        Dim label_left1 As Visio.Shape
        Dim label_left2 As Visio.Shape
        Dim label_right1 As Visio.Shape
        Dim label_right2 As Visio.Shape
        Dim x1 As Double
        Dim y1 As Double
        Dim AggrName As String
        Dim Filer As String
        Dim UsableSize As String
        Dim SpaceProvisioned As String
        Dim SpaceGuaranteed As String
        Dim PctAllocated As Long
        Dim PctGuaranteed As Long
        Dim Disks As Long
        Dim DiskSize As String
        Dim Volumes As List(Of FlexVolRow)
        Dim aggrID As Integer
        ''' <summary>
        ''' This is the top y that the first block's layout measures the remaining page space
        ''' against. Later blocks are measured against a full page.
        ''' </summary>
        Dim start_y As Double
        Dim numberOfContainers As Integer
        ''' <summary>
        ''' Blocks produced by LayoutSubContainers. logical_draw_aggrs draws each block as one
        ''' aggregate frame, on the current page or a new one.
        ''' </summary>
        Dim aggSubContainerList As List(Of AggrSubContainer)
        Dim filerDS As CalreRix.FilerDataSet

        'constructor
        Public Sub New(ByVal name As String, _
                       ByVal aggrID As Integer, _
                       ByVal usablesize As Long, _
                       ByVal allocated As Long, _
                       ByVal disks As Long, _
                       ByVal disksize As String, _
                       ByVal start_y As Double, ByVal aggrRow As FilerDataSet.AggregateRow, ByVal filerDS As CalreRix.FilerDataSet)
            Me.filerDS = filerDS
            Me.AggrName = name
            Me.aggrID = aggrID
            Me.Filer = Filer
            Me.UsableSize = usablesize
            Me.SpaceProvisioned = allocated
            Dim sc As New CalreRix.SpaceCalculator(filerDS)
            Dim guaranteed As Long
            Dim allocatedByVol As Long
            Dim provisionedByVol As Long
            ' The space calculator fills guaranteed, in GB, from the flexvols of this aggregate.
            ' The provisioned and allocated outputs are computed but only guaranteed is kept.
            sc.GetFlexvolSpaceByAggr(aggrID, provisionedByVol, guaranteed, allocatedByVol, "GB")

            Me.SpaceGuaranteed = guaranteed
            ' Long divided by Long with / gives a Double, which is then stored in a Long. For
            ' example, allocated 300 and usable 1200 give 25.
            If usablesize <> 0 Then
                Me.PctAllocated = allocated / usablesize * 100
                Me.PctGuaranteed = guaranteed / usablesize * 100
            End If
            Me.Disks = disks
            Me.DiskSize = disksize
            Me.w = 228
            Me.x1 = 18
            Me.start_y = start_y
            Volumes = New List(Of FlexVolRow)
            aggSubContainerList = New List(Of AggrSubContainer)
            ' Volumes must be loaded before the layout pass reads them. Both run here, so
            ' aggrSubConList is complete as soon as the object is constructed.
            getVolumes()
            LayoutSubContainers()
        End Sub

        Public ReadOnly Property aggrSubConList() As List(Of AggrSubContainer)
            Get
                Return aggSubContainerList
            End Get
        End Property

        'methods
        Sub Draw(ByVal y As Double, ByVal h As Double, Optional ByVal isContinued As Boolean = False)
            ' The frame runs from y down to y - h. Labels sit under it in 2-unit rows: the name at
            ' y - h, the disk line at y - h - 2, usable size at y - h - 4, and a right column at
            ' x1 + 114. Callers must therefore leave room below, and logical_draw_aggrs steps down
            ' by h + 7.
            draw_container(Me.x1, y, Me.x1 + Me.w, y - h, "", "RGB(255,204,153)")
            ' When a later block of the same aggregate is drawn on a following page, the name gets
            ' a "(Cont)" suffix.
            If (isContinued) Then
                label_container(Me.x1, y - h, Me.w / 2, 2, "left", "Aggregate:", Me.AggrName + "(Cont)")
            Else
                label_container(Me.x1, y - h, Me.w / 2, 2, "left", "Aggregate:", Me.AggrName)
            End If
            label_container(Me.x1, y - h - 2 - 2, Me.w / 2, 2, "left", "Usable Size: ", Me.UsableSize + "GB")
            label_container(Me.x1, y - h - 2, Me.w / 2, 2, "left", "", "(" & Me.Disks & " @ " & Me.DiskSize & ")")

            label_container(Me.x1 + Me.w / 2, y - h, Me.w / 2, 2, "right", "Space Provisioned: ", _
            Me.SpaceProvisioned & "GB (" & Me.PctAllocated & "%)")
            label_container(Me.x1 + Me.w / 2, y - h - 2, Me.w / 2, 2, "right", "Space Guaranteed: ", _
             Me.SpaceGuaranteed & "GB (" & Me.PctGuaranteed & "%)")
        End Sub

        ''' <summary>
        ''' Appends every FlexVol row whose AggregateID matches this aggregate. It does not clear
        ''' the list first and runs once from the constructor.
        ''' </summary>
        Public Sub getVolumes()
            Dim vrows As CalreRix.FilerDataSet.FlexVolRow()
            vrows = filerDS.FlexVol.Select("AggregateID=" & aggrID)
            Dim volrow As FlexVolRow
            For Each volrow In vrows
                Volumes.Add(volrow)
            Next
        End Sub

        ''' <summary>
        ''' The layout places volumes in shelves of three columns each. A shelf is as tall as its
        ''' tallest volume, and shelves are separated by 3 units. A volume whose LUNs do not fit
        ''' above a 26-unit bottom margin is cut into pieces: first across the free columns of the
        ''' current shelf, then into new blocks whose usable height is 192 - 26 = 166. Each closed
        ''' block records its total height. For example, volumes with 0, 0 and 3 LUNs on a fresh
        ''' page form one shelf of height 9.3, so the block height is 9.3 + 3 + 3 = 15.3.
        ''' </summary>
        Public Sub LayoutSubContainers()
            'Layout by height the volumes and sorts the volume list 
            ' the first two volumes are usually the BIG and Append volumes
            ' LUN are packed in a subcontainer (one container can have 
            ' more than one sub container
            ' if the LUNcount of a volume is too large, it has to be split into 
            ' two or more volContainers
            Dim sc As AggrSubContainer
            Dim x As Long

            Dim rowPos As Long = 0 ' defines the horizontal lun position within the aggr sub container
            Dim coloumPos As Long = 0  'defines the vertical postion, one column can have n luns and the max luns are 3
            Dim volHeight As Double
            Dim shelfPos As Long = 0
            ' Indexed by shelf number, not by column. It is allocated once and cleared whenever a
            ' new block starts.
            Dim sc_col_h(200) As Double 'the height of each subcolumn in a shelf
            Dim volcount As Long = 0
            Dim shelfHeight As Double = 0
            Dim volHeightComp As VolHeightComparer = New VolHeightComparer(filerDS)
            Dim lunList As CalreRix.FilerDataSet.LUNRow()
            Dim j As Integer
            Dim x_h As Double
            Dim limit As Double
            Dim luncount As Integer
            Dim vc As VolContainer

            'We start with first sorting the volume list according to 
            'the number of LUNS per volume
            '  to get the areas with the smaller volumes together
            Try

                ' Root volumes go first, then volumes with fewer LUNs, then volumes by name. The
                ' tall volumes therefore end up last, where splitting them disturbs the fewest
                ' others.
                Volumes.Sort(volHeightComp)
            Catch ex As Exception
                ' Any sort exception is shown in a message box, and layout continues with the list
                ' in whatever order it was left.
                MsgBox(ex.Message)

            End Try

            'start calculating the positions for the first sub-container in a 
            'container
            Dim cont As AggrSubContainer = New AggrSubContainer()
            Dim aggrsubContainerHeight As Double = 0
            Dim aggr_row_h As Double = 0
            ' The first block is measured against the space left on the current page, which is
            ' start_y. Blocks opened later reset this to 192.
            Dim row_y As Double = start_y
            Dim vol As FlexVolRow
            Dim ypos As Double
            For Each vol In Volumes
                lunList = getLunList(vol.FlexVolID, filerDS)
                volHeight = getVolHeight(lunList.Length)
                ' Three volumes per shelf. For example, volcount 4 gives shelf 1, column 1.
                shelfPos = Math.Floor(volcount / 3)
                rowPos = volcount Mod 3
                If (sc_col_h(shelfPos) < volHeight) Then
                    sc_col_h(shelfPos) = volHeight
                End If
                ' add the space needed for all volumes of this shelf
                ypos = 0
                ' ypos is the offset of this shelf below the block top. For example, earlier
                ' shelves of heights 9.3 and 3.7 give 12.3 + 6.7 = 19.
                For x = 0 To shelfPos - 1
                    ypos = ypos + sc_col_h(x) + 2 + 1 ' volume to row_height plus some space
                Next
                ' A volume fits when its bottom stays more than 26 units above the page bottom. A
                ' zero-LUN volume always takes this branch because it cannot be split.
                If row_y - ypos - volHeight > 26 Or lunList.Length = 0 Then
                    ' A zero-LUN volume that does not fit closes the current block and becomes the
                    ' first volume, at shelf 0 and column 0, of a fresh full-page block.
                    If lunList.Length = 0 And row_y - ypos - volHeight <= 26 Then
                        cont.Height = ypos + volHeight
                        Me.aggSubContainerList.Add(cont)
                        shelfPos = 0
                        rowPos = 0
                        volcount = 0
                        Array.Clear(sc_col_h, 0, sc_col_h.Length)
                        sc_col_h(shelfPos) = volHeight
                        cont = New AggrSubContainer()
                        ypos = 0
                        row_y = 172 + 20
                    End If
                    vc = New VolContainer(vol, lunList)
                    vc.SetAggrCoords(shelfPos, rowPos, ypos)
                    vc.SetParentShape(Me.MasterShape)
                    cont.volList.Add(vc)
                    volcount = volcount + 1
                Else
                    ' Space left for LUN pieces in this shelf: the same 26-unit margin split as 20
                    ' + 3 + 2 + 1. The shelf height is forced to this limit because the pieces
                    ' fill it.
                    limit = row_y - ypos - 20 - 3 - 2 - 1  ' determine how much space is left 
                    sc_col_h(shelfPos) = limit
                    Dim lunsDrawn As Integer = 0
                    Dim lunsToDraw As Integer = 0
                    Dim drawnLunHeight As Double = 0
                    Dim lunstartindex As Integer = 0
                    ' Places pieces in the remaining columns of the current shelf, one piece per
                    ' column. It stops when the shelf is full (volcount reaches a multiple of 3)
                    ' or every LUN is placed.
                    Do
                        x_h = getVolHeight(lunList.Length - lunsDrawn)
                        If (x_h > limit) Then
                            x_h = limit
                            ' The LUN count is rounded when stored in the Integer. For example,
                            ' limit 30 gives (30 - 0.9) / 2.8 = 10.39, so 10 LUNs.
                            lunsToDraw = (x_h - 0.5 - 0.4) / 2.8
                        Else
                            lunsToDraw = lunList.Length - lunsDrawn
                        End If

                        rowPos = volcount Mod 3

                        ' A limit below about 2.3 fits no LUN, so the remaining LUNs are left for
                        ' the overflow loop below.
                        If (lunsToDraw <= 0) Then
                            Exit Do
                        End If
                        vc = New VolContainer(vol, lunList, lunstartindex, lunsToDraw)
                        vc.SetAggrCoords(shelfPos, rowPos, ypos)
                        cont.volList.Add(vc)
                        volcount = volcount + 1
                        drawnLunHeight = drawnLunHeight + x_h
                        lunsDrawn = lunsDrawn + lunsToDraw
                        lunstartindex = lunsDrawn

                    Loop While (volcount Mod 3) > 0 AndAlso lunsDrawn < lunList.Length
                    Dim lunLeft As Boolean = False
                    ' LUNs still left after the shelf is full close the current block, if it has
                    ' any volumes, and continue in fresh blocks.
                    Do While lunsDrawn < lunList.Length
                        lunLeft = True

                        ' breake the column and start a new column
                        For x = 0 To shelfPos
                            shelfHeight = shelfHeight + sc_col_h(x) + 2 + 1
                        Next
                        cont.Height = shelfHeight + 3
                        If cont.volList.Count > 0 Then
                            Me.aggSubContainerList.Add(cont)
                        End If
                        shelfHeight = 0
                        shelfPos = 0
                        rowPos = 0
                        volcount = 0
                        Array.Clear(sc_col_h, 0, sc_col_h.Length)
                        limit = (192 - 26)
                        cont = New AggrSubContainer()


                        ' Fills shelf 0 of the fresh block with up to three full-height pieces.
                        ' Once the third piece is placed, shelfPos becomes 1 and this loop ends,
                        ' and the outer loop opens another block if LUNs remain.
                        Do While (shelfPos = 0) AndAlso (lunsDrawn < lunList.Length)
                            x_h = getVolHeight(lunList.Length - lunsDrawn)
                            If (x_h > limit) Then ' lun heigt is larger than limit 
                                x_h = limit
                                ' With limit 166, (166 - 0.9) / 2.8 = 58.96, which rounds to 59
                                ' LUNs per full piece.
                                lunsToDraw = (x_h - 0.5 - 0.4) / 2.8
                            Else
                                lunsToDraw = lunList.Length - lunsDrawn
                            End If

                            vc = New VolContainer(vol, lunList, lunstartindex, lunsToDraw)
                            ' Overflow pieces start at offset 0, the top of the fresh block.
                            vc.SetAggrCoords(shelfPos, rowPos, 0)
                            cont.volList.Add(vc)
                            volcount = volcount + 1
                            drawnLunHeight = drawnLunHeight + x_h
                            lunsDrawn = lunsDrawn + lunsToDraw
                            If (sc_col_h(shelfPos) < x_h) Then
                                sc_col_h(shelfPos) = x_h
                            End If

                            shelfPos = Math.Floor(volcount / 3)
                            rowPos = volcount Mod 3

                            lunstartindex = lunsDrawn

                        Loop
                    Loop
                    ' After a split spills into new blocks, later volumes are measured against a
                    ' full page top.
                    If (lunLeft) Then
                        row_y = 192
                    End If
                End If
            Next

            ' The last block is closed with the same height rule and always added, even if nothing
            ' was placed in it.
            For x = 0 To shelfPos
                shelfHeight = shelfHeight + sc_col_h(x) + 2 + 1
            Next
            cont.Height = shelfHeight + 3
            Me.aggSubContainerList.Add(cont)

        End Sub

    End Class

    '-------------------------------------
    ' Basic Container 
    '-------------------------------------
    Public Class Container

        Public x1 As Double
        Public x2 As Double
        Public y1 As Double
        Public y2 As Double
        Public x As Double
        Public y As Double
        Public MasterShape As Visio.Shape
        Public color As String 'RGB(30,30,255)
        Dim l_label1 As Visio.Shape
        Dim l_label2 As Visio.Shape
        Dim r_label1 As Visio.Shape
        Dim r_label2 As Visio.Shape
        Public inside_label As String

        Public ReadOnly Property Height() As Double
            Get
                Dim h As Double
                h = y2 - y1
                If (h < 0) Then
                    h = -h
                End If

                Return h
            End Get
        End Property

        Public ReadOnly Property Width() As Double
            Get
                Dim w As Double
                w = x2 - x1
                If (w < 0) Then
                    w = -w
                End If

                Return w
            End Get
        End Property

        ' adds a label to an existing container
        Public Sub label(ByVal boldtext As String, ByVal normaltext As String, _
                          ByVal justify As String)
            ' Works like label_container below, except that any justify other than "left"
            ' right-aligns. The rectangle is placed at x and y and sized by this container's Width
            ' and Height properties.
            Dim label As Visio.Shape
            Dim chars As Visio.Characters
            If (justify = "left") Then
                justify = "0"
            Else
                justify = "2"
            End If
            label = currentPageObj.DrawRectangle((Me.x), (Me.y), (Me.x) + Me.Width, (Me.y) - Me.Height)
            label.Text = boldtext + normaltext

            chars = label.Characters
            chars.Begin = 0
            ' The character range covers only the bold prefix, so the style set at the end applies
            ' to that prefix alone.
            chars.End = Len(boldtext)
            label.FillStyle = "Text Only"
            label.TextStyle = "Text Only"
            label.LineStyle = "Text Only"

            label.CellsSRC(Visio.VisSectionIndices.visSectionParagraph, _
                  0, Visio.VisCellIndices.visHorzAlign).FormulaU = justify

            label.CellsSRC(Visio.VisSectionIndices.visSectionCharacter, 0, _
                                    Visio.VisCellIndices.visCharacterSize).FormulaU = "6 pt"
            label.CellsSRC(Visio.VisSectionIndices.visSectionObject, 2, 1).FormulaU = "19"

            chars.CharProps(Visio.VisCellIndices.visCharacterStyle) = 17

        End Sub

    End Class


#Region "helper functions"

    ''' <summary>
    ''' Returns inches from a formula string holding a value in feet. For example, "2.3ft" gives 2.3
    ''' × 12 = 27.6. The match is case-sensitive and takes the first number followed by ft; with no
    ''' match the result is 0.
    ''' </summary>
    Function convert_to_inches(ByVal str As String) As Double
        Dim re As New Regex("(\d+[\.\d+]*)\s*ft") ' get 2 from 2 ft or 2 From 2 Ft or 2.3ft
        Dim res As Double = 0
        If (re.IsMatch(str)) Then
            ' The captured group is a String and is converted implicitly to Double for the
            ' multiplication.
            res = re.Match(str).Groups.Item(1).Value * 12
        End If
        Return res
    End Function

    ''' <summary>
    ''' Extracts the factor after a name in a formula such as "Width*0.5" and scales it by value.
    ''' For example, with pattern "Width" and value 228 the result is 114. The pattern is inserted
    ''' into the regex unescaped, and a formula without that form gives 0.
    ''' </summary>
    Function convert_pinloc(ByVal pinloc As String, ByVal pattern As String, ByVal value As Double) As Double
        Dim re As New Regex(pattern + "\*(\d+[\.\d+]*)")
        Dim res As Double = 0
        If (re.IsMatch(pinloc)) Then
            res = re.Match(pinloc).Groups.Item(1).Value * value
        End If
        Return res
    End Function

#End Region


#Region "drawing functions"

    ''' <summary>
    ''' Draws the Legend for the logical view based on 0.25in = 1 ft
    ''' </summary>

    Sub logical_legend()
        '1" area on paper is 1 ft one on ground

        Dim x As Double
        Dim y As Double
        Dim sep As Double



        Dim VolShape As Visio.Shape
        Dim OverWriteShape As Visio.Shape
        Dim SnapShape As Visio.Shape
        Dim LUNShape As Visio.Shape
        Dim PhysSnap As Visio.Shape
        Dim MirrorShape As Visio.Shape


        Dim w As Double
        Dim leg_x As Double
        Dim volh As Double
        Dim x_offset As Double

        ' The legend sits in page units at x = 179 in three 24-wide columns spaced 26 apart. Its
        ' rows are 2.2 high, with the top row at y 11 and the second at y 8. The fills here must
        ' stay in step with the ones VolContainer.Draw and LUNContainer.Draw use.
        x = 8
        y = 11
        leg_x = 179
        volh = 2.2
        w = 24
        sep = w + 2
        '1 Volume


        draw_container2(Nothing, leg_x + 0 * sep, y, leg_x + w + 0 * sep, y + volh, "Volume                   '", _
         "5", "Net Normal", "1.0 in", "5pt", "0")

        ' Half-width overlay on the right half of the first swatch, marking the guarantee-none
        ' fill in the same row as the plain volume fill.
        draw_container2(Nothing, leg_x + 0 * sep + 0.5 * w, y, leg_x + w + 0 * sep, y + volh, "guarantee=none", _
       "RGB(255,255,170)", "Net Normal", "1.0 in", "4pt", "0")

        draw_container2(Nothing, leg_x + 1 * sep, y, leg_x + w + 1 * sep, y + volh, "Volume Snap Reserve", _
         "RGB(255,153,204)", "Net Normal", "1.0 in", "5pt", "0")


        draw_container2(Nothing, leg_x + 2 * sep, y, leg_x + w + 2 * sep, y + volh, "Mirrored Volume", _
         "RGB(204,255,204)", "Net Normal", "1.0 in", "5pt", "0")


        ' In this row x holds the y value 8. The first argument is still the horizontal position.
        draw_container2(Nothing, leg_x + 0 * sep, x, leg_x + w + 0 * sep, x + volh, "LUN                   '", _
         "RGB(18,18,255)", "Net Normal", "1.0 in", "5pt", "1")

        draw_container2(Nothing, leg_x + 0 * sep + 0.5 * w, x, leg_x + w + 0 * sep, x + volh, "unreserved", _
         "RGB(108,108,255)", "Net Normal", "1.0 in", "4pt", "1")

        draw_container2(Nothing, leg_x + 1 * sep, x, leg_x + w + 1 * sep, x + volh, "Overwrite Space", _
         "RGB(51,153,102)", "Net Normal", "1.0 in", "5pt", "1")

        draw_container2(Nothing, leg_x + 2 * sep, x, leg_x + w + 2 * sep, x + volh, "LUN Space for Snapshots", _
         "14", "Net Normal", "1.0 in", "5pt", "0")

        ' An empty justify falls through to centered alignment in label_container.
        label_container(leg_x + 1 * sep - 10, x - 0.5, w + 20, volh - 0.3, "", "All Shapes are NOT Drawn to Scale", "", "4 pt")

    End Sub


    ''' <summary>
    ''' With a parent shape, x1 to y2 are offsets from the parent's lower-left corner. The offset is
    ''' found from the pin position minus the local pin, read from the parent's formulas in feet.
    ''' Without a parent they are absolute page coordinates.
    ''' </summary>
    Function draw_container2(ByVal parentshape As Visio.Shape, ByVal x1 As Double, ByVal y1 As Double, ByVal x2 As Double, ByVal y2 As Double, _
                      ByVal label As String, ByVal color As String, Optional ByVal style As String = "Net Normal", _
                      Optional ByVal rounding As String = "1in", Optional ByVal fontsize As String = "5 pt", Optional ByVal font_color As String = "0") As Visio.Shape

        Dim MasterShape As Visio.Shape
        Dim master_x As String
        Dim master_y As String
        Dim height_label As String
        Dim width_label As String
        Dim width As String
        Dim height As String
        Dim shape_w As Double
        Dim shape_h As Double

        If parentshape Is Nothing = False Then
            ' The pin formulas are expected in feet. Anything convert_to_inches cannot match
            ' becomes 0, which shifts the child toward the page origin.
            master_x = convert_to_inches(parentshape.CellsSRC(Visio.VisSectionIndices.visSectionObject, _
                  Visio.VisRowIndices.visRowXFormOut, Visio.VisCellIndices.visXFormPinX).Formula)

            master_y = convert_to_inches(parentshape.CellsSRC(Visio.VisSectionIndices.visSectionObject, _
                  Visio.VisRowIndices.visRowXFormOut, Visio.VisCellIndices.visXFormPinY).Formula)

            width_label = parentshape.CellsSRC(Visio.VisSectionIndices.visSectionObject, _
                  Visio.VisRowIndices.visRowXFormOut, Visio.VisCellIndices.visXFormLocPinX).Formula

            height_label = parentshape.CellsSRC(Visio.VisSectionIndices.visSectionObject, _
                  Visio.VisRowIndices.visRowXFormOut, Visio.VisCellIndices.visXFormLocPinY).Formula

            height = convert_to_inches(parentshape.CellsSRC(Visio.VisSectionIndices.visSectionObject, _
                  Visio.VisRowIndices.visRowXFormOut, Visio.VisCellIndices.visXFormHeight).Formula)

            width = convert_to_inches(parentshape.CellsSRC(Visio.VisSectionIndices.visSectionObject, _
                  Visio.VisRowIndices.visRowXFormOut, Visio.VisCellIndices.visXFormWidth).Formula)

            ' The local pin is stored as a fraction of width or height, for example "Width*0.5".
            ' With a width of 228 the child is therefore shifted left by 114.
            shape_w = convert_pinloc(width_label, "Width", width)
            shape_h = convert_pinloc(height_label, "Height", height)

        Else
            master_x = 0
            master_y = 0
            shape_w = 0
            shape_h = 0

        End If

        ' Coordinates are added as parent origin plus offset. A LUN band at offset 0.4 on a volume
        ' whose lower-left is at (21, 150) lands at y 150.4.
        MasterShape = currentPageObj.DrawRectangle(master_x + x1 - shape_w, master_y + y1 - shape_h, master_x + x2 - shape_w, master_y + y2 - shape_h)

        MasterShape.CellsSRC(Visio.VisSectionIndices.visSectionObject, 2, 3).FormulaU = rounding
        ' An empty color leaves the default fill untouched.
        If color <> "" Then
            MasterShape.CellsSRC(Visio.VisSectionIndices.visSectionObject, 3, Visio.VisCellIndices.visFillForegnd).FormulaU = color
            MasterShape.CellsSRC(Visio.VisSectionIndices.visSectionObject, 3, 2).FormulaU = 1
        End If
        MasterShape.Text = label
        MasterShape.CellsSRC(Visio.VisSectionIndices.visSectionCharacter, 0, Visio.VisCellIndices.visCharacterSize).FormulaU = fontsize

        MasterShape.CellsSRC(Visio.VisSectionIndices.visSectionObject, 11, 1).FormulaU = "1pt"
        MasterShape.CellsSRC(Visio.VisSectionIndices.visSectionObject, 11, 0).FormulaU = "1pt"

        MasterShape.CellsSRC(Visio.VisSectionIndices.visSectionCharacter, 0, Visio.VisCellIndices.visCharacterColor).FormulaU = font_color
        Return MasterShape
    End Function

    ''' <summary>
    ''' Absolute page coordinates with 1in rounding. Unlike draw_container2, the fill color is
    ''' always written.
    ''' </summary>
    Function draw_container(ByVal x1 As Double, ByVal y1 As Double, ByVal x2 As Double, ByVal y2 As Double, ByVal label As String, _
    ByVal color As String) As Visio.Shape
        Dim MasterShape As Visio.Shape

        MasterShape = currentPageObj.DrawRectangle(x1, y1, x2, y2)
        MasterShape.CellsSRC(Visio.VisSectionIndices.visSectionObject, 2, 3).FormulaU = "1in"
        MasterShape.CellsSRC(Visio.VisSectionIndices.visSectionObject, 3, Visio.VisCellIndices.visFillForegnd).FormulaU = color
        MasterShape.Text = label

        Return MasterShape
    End Function

    ''' <summary>
    ''' The text rectangle hangs from y down to y - h. Only the first Len(boldtext) characters get
    ''' the style set at the end. Alignment cell values are 0 for left, 2 for right and 1 for
    ''' center.
    ''' </summary>
    Sub label_container(ByVal x As Double, ByVal y As Double, _
                        ByVal w As Double, ByVal h As Double, ByVal justify As String, ByVal boldtext As String, ByVal normaltext As String, Optional ByVal FontSize As String = "6 pt")

        Dim label As Visio.Shape
        Dim chars As Visio.Characters
        If (justify = "left") Then
            justify = "0"
        ElseIf (justify = "right") Then
            justify = "2"
        Else
            justify = "1" 'center
        End If
        label = currentPageObj.DrawRectangle(x, y, x + w, y - h)
        label.Text = boldtext + normaltext

        chars = label.Characters
        chars.Begin = 0
        chars.End = Len(boldtext)
        label.FillStyle = "Text Only"
        label.TextStyle = "Text Only"
        label.LineStyle = "Text Only"
        label.CellsSRC(Visio.VisSectionIndices.visSectionParagraph, _
             0, Visio.VisCellIndices.visHorzAlign).FormulaU = justify

        label.CellsSRC(Visio.VisSectionIndices.visSectionCharacter, 0, _
                                Visio.VisCellIndices.visCharacterSize).FormulaU = FontSize
        label.CellsSRC(Visio.VisSectionIndices.visSectionObject, 2, 1).FormulaU = "19"

        chars.CharProps(Visio.VisCellIndices.visCharacterStyle) = 17
    End Sub

#End Region

#Region "Other Classes"
    Public Class VolHeightComparer
        Implements IComparer(Of CalreRix.FilerDataSet.FlexVolRow)

        Dim filerDS As CalreRix.FilerDataSet

        Public Sub New(ByVal ds As CalreRix.FilerDataSet)
            Me.filerDS = ds
        End Sub

        ''' <summary>
        ''' Orders by LUN count ascending and breaks ties with a case-insensitive name compare. The
        ''' root checks come last and override both when only one of the two is root. When both are
        ''' root, the LUN count and name order applies.
        ''' </summary>
        Public Function Compare(ByVal x As CalreRix.FilerDataSet.FlexVolRow, ByVal y As CalreRix.FilerDataSet.FlexVolRow) As Integer Implements System.Collections.Generic.IComparer(Of CalreRix.FilerDataSet.FlexVolRow).Compare
            'volume can be 
            ' BIG - append - other volumes
            Dim z As Double
            Dim z_l As Long
            ' Each compare re-queries the LUN table for both volumes, so sorting costs two selects
            ' per comparison.
            z = getLunList(x.FlexVolID, filerDS).Length - getLunList(y.FlexVolID, filerDS).Length
            z_l = z
            If (z_l = 0) Then
                Dim ciComp As System.Collections.CaseInsensitiveComparer
                ciComp = New System.Collections.CaseInsensitiveComparer()
                z_l = ciComp.Compare(x.Name, y.Name)
            End If
            If x.RootVolume AndAlso Not y.RootVolume Then
                z_l = -999
            End If
            If y.RootVolume AndAlso Not x.RootVolume Then
                z_l = 999
            End If
            Return z_l
        End Function

    End Class


    Public Class LUNContainer

        '---------------------------------------------------------------
        'Called with a master shape to be able draw that master shape 
        ' this class draws a LUN
        '---------------------------------------------------------------

        Dim h As Double
        Dim lun_w As Double
        Dim over_w As Double
        Dim snap_w As Double
        Dim LUNShape As Visio.Shape
        Dim OverwriteShape As Visio.Shape
        Dim SnapShape As Visio.Shape
        Dim ParentShape As Visio.Shape
        Dim x1 As Double
        Dim y1 As Double
        Dim label_left1 As Visio.Shape
        Dim label_right1 As Visio.Shape
        Dim inside_label As String
        Dim LUNName As String
        Dim size As Long
        Dim unit As String  'GB,TB
        Dim SpaceReserved As Boolean
        Dim FractionalReserve As Double
        Dim SnapshotSpace As Double

        'constructor 
        Public Sub New(ByVal name As String, ByVal size As Long, ByVal unit As String, ByVal SpaceReserved As Boolean, ByVal SnapShotSpace As Double, ByVal FractionalReserve As Double)
            Me.LUNName = name
            Me.h = 2.8
            Me.FractionalReserve = FractionalReserve
            Me.SnapshotSpace = SnapShotSpace
            Me.SpaceReserved = SpaceReserved

            If Me.SpaceReserved Then
                lun_w = 72 * (1 / (1 + Me.FractionalReserve + SnapshotSpace))
                snap_w = 72 * (SnapshotSpace / (1 + Me.FractionalReserve + SnapshotSpace))
            Else
                lun_w = 72 * (1 / (1 + SnapshotSpace))
                snap_w = 72 * (SnapshotSpace / (1 + SnapshotSpace))
            End If

            If Me.SpaceReserved Then
                over_w = 72 * (Me.FractionalReserve / (1 + Me.FractionalReserve + SnapshotSpace))
            Else
                over_w = 0
            End If

            Me.unit = unit

            Me.size = size
        End Sub

        ''' <summary>
        ''' luncount is the 1-based position within the volume, and bands stack upward from the
        ''' volume's bottom. For example, LUN 3 spans 6.0 to 8.8, which leaves the 0.5 top margin
        ''' that getVolHeight adds.
        ''' </summary>
        Sub Draw(ByVal parentshape As Visio.Shape, ByVal luncount As Long)

            Dim y_off As Double
            Dim cont_h As Double

            y_off = 0.4 + (luncount - 1) * 2.8
            cont_h = luncount * 2.8 + 0.4
            If (Me.SpaceReserved) Then
                LUNShape = draw_container2(parentshape, 0, y_off, lun_w, cont_h, LUNName & "(" & size & unit & ")", "RGB(18,18,255)", "Net Normal", "1.0 in", "5pt", "1")
            Else
                LUNShape = draw_container2(parentshape, 0, y_off, lun_w, cont_h, LUNName & "(" & size & unit & ")", "RGB(108,108,255)", "Net Normal", "1.0 in", "5pt", "1")
            End If
            If SnapshotSpace > 0 Then
                ' The snapshot part sits after the LUN and overwrite parts. Its label is size ×
                ' fraction to whole units, so 100 GB at 0.2 shows "(20GB)".
                SnapShape = draw_container2(parentshape, lun_w + over_w, y_off, lun_w + over_w + snap_w, cont_h, "(" + String.Format("{0:F0}", size * SnapshotSpace) + unit + ")", "14", "Net Normal", "1.0 in", "4 pt", "0")
            End If
            ' Unreserved LUNs have over_w 0, so their snapshot part starts right after the LUN
            ' part.
            If (SpaceReserved AndAlso FractionalReserve > 0) Then
                OverwriteShape = draw_container2(parentshape, lun_w, y_off, lun_w + over_w, cont_h, "(" + String.Format("{0:F0}", size * FractionalReserve) + unit + ")", "RGB(51,153,102)", "Net Normal", "1.0 in", "5pt", "1")
            End If

        End Sub

    End Class

    Public Class VolContainer

        Dim volumeID As Integer
        Dim h As Double
        Dim w As Double
        Dim row As Long
        Dim col As Long
        Dim MasterShape As Visio.Shape
        Dim ParentShape As Visio.Shape
        Dim _luncount As Long, x1 As Double, y1 As Double, label_left1 As Visio.Shape, label_right1 As Visio.Shape, VolumeName As String, Size As String, Root As Boolean, SnapReserve As Double, Mirrored As Boolean, VolumeGuarantee As String, MirrorSource As String, LUNList As List(Of LUNContainer), FractionalReserve As Double, aggrContainerIndex As Integer
        Dim isContinued As Boolean
        Dim provisionedPct As Long
        Dim Unit As String

        'constructor
        Public Sub New(ByVal volRow As FilerDataSet.FlexVolRow, ByVal lrows As FilerDataSet.LUNRow())
            Me.volumeID = volRow.FlexVolID
            Me.VolumeName = volRow.Name
            Me.Size = volRow.Size
            Me.SnapReserve = volRow.SnapReserve
            Me.VolumeGuarantee = volRow.Guarantee
            Me.w = 72

            Dim volPct As Double
            Me.Root = volRow.RootVolume
            Dim dbh As CalreRix.DBHelper = New CalreRix.DBHelper(volRow.Table.DataSet)
            Me.Mirrored = dbh.isVolumeSnapMirrored(Me.volumeID, Me.MirrorSource)
            ' The row value is divided by 100, so 100 becomes a factor of 1.0. Every LUNContainer
            ' of this volume uses it.
            Me.FractionalReserve = volRow.FractionalReserve / 100

            Me.LUNList = New List(Of LUNContainer)

            GetLUNList(lrows)
            Me._luncount = LUNList.Count
            ' The height comes from the row count, using the same rule as the layout pass, so the
            ' drawn box matches the space reserved for it.
            Me.h = getVolHeight(lrows.Length)

            Me.Unit = volRow.Unit
            isContinued = False

            SetProvisionedPct(volRow)

        End Sub

        'constructor
        ' Informatio required: lunstartindex and number of luns of the luns to be drawn

        Public Sub New(ByVal volRow As FilerDataSet.FlexVolRow, ByVal lrows As FilerDataSet.LUNRow(), ByVal lunStartIndex As Integer, ByVal numberOfLuns As Integer)
            Me.volumeID = volRow.FlexVolID
            Me.VolumeName = volRow.Name
            Me.Size = volRow.Size
            Me.SnapReserve = volRow.SnapReserve ' percentage of snapreserve
            Me.VolumeGuarantee = volRow.Guarantee
            Me.w = 72
            Dim dbh As CalreRix.DBHelper
            Me.Root = volRow.RootVolume
            dbh = New CalreRix.DBHelper(volRow.Table.DataSet)
            Me.Mirrored = dbh.isVolumeSnapMirrored(Me.volumeID, Me.MirrorSource)
            Me.FractionalReserve = volRow.FractionalReserve / 100
            Me.LUNList = New List(Of LUNContainer)

            GetLUNList(lrows, lunStartIndex, numberOfLuns)
            Me._luncount = LUNList.Count
            ' The height follows the requested count, not the count actually copied, so it matches
            ' the space the layout reserved.
            Me.h = getVolHeight(numberOfLuns)
            Me.Unit = volRow.Unit

            SetProvisionedPct(volRow)

            If (lunStartIndex > 0) Then
                isContinued = True
            Else
                isContinued = False
            End If
        End Sub

        ' Sets provisionedPct from the volume's LUN space over the space left for LUNs, in the
        ' volume's unit (Unit must be set first).
        Private Sub SetProvisionedPct(ByVal volRow As FilerDataSet.FlexVolRow)
            Dim prov_space As Double
            Dim sc As CalreRix.SpaceCalculator
            sc = New CalreRix.SpaceCalculator(volRow.Table.DataSet)
            sc.getLUNSpaceByVol(volRow.FlexVolID, volRow.FractionalReserve, 0, prov_space, 0, 0, 0, Unit)
            Dim LUNUsableSpace As Double

            ' Space left for LUNs is the volume size minus its snap reserve fraction, converted
            ' into the unit used for prov_space.
            LUNUsableSpace = CalreRix.WAFL.ConvertSize(volRow.Size * (1 - volRow.SnapReserve), volRow.Unit, Unit)
            ' The zero-usable cases are settled first so the division never divides by 0. Nothing
            ' usable and nothing provisioned gives 0; provisioned space with nothing usable gives
            ' 100.
            If (LUNUsableSpace = 0 And prov_space = 0) Then
                Me.provisionedPct = 0
            ElseIf (LUNUsableSpace = 0 And prov_space > 0) Then
                Me.provisionedPct = 100
            Else
                Me.provisionedPct = prov_space / LUNUsableSpace * 100
            End If
        End Sub

        Public Sub GetLUNList(ByVal lRows As CalreRix.FilerDataSet.LUNRow())
            ' Adds the luns to the LUNList
            Dim lrow As CalreRix.FilerDataSet.LUNRow

            For Each lrow In lRows
                LUNList.Add(New LUNContainer(lrow.Name, lrow.Size, lrow.Unit, lrow.Reserved, lrow.SnapForChanges / 100, Me.FractionalReserve))
            Next
        End Sub

        ''' <summary>
        ''' Copies LUNs startindex through startindex + numberOflun - 1, stopping at the end of the
        ''' array. For example, 25 LUNs with start 20 and count 10 copy indexes 20 to 24.
        ''' </summary>
        Public Sub GetLUNList(ByVal lRows As CalreRix.FilerDataSet.LUNRow(), ByVal startindex As Integer, ByVal numberOflun As Integer)
            Dim i As Integer
            Dim lrow As CalreRix.FilerDataSet.LUNRow
            Dim iend As Integer
            iend = startindex + numberOflun - 1
            For i = startindex To iend
                If (i >= lRows.Length) Then
                    Exit For
                End If
                lrow = lRows(i)

                LUNList.Add(New LUNContainer(lrow.Name, lrow.Size, lrow.Unit, lrow.Reserved, lrow.SnapForChanges / 100, Me.FractionalReserve))
            Next
        End Sub

        ''' <summary>
        ''' The column picks x: 18 + column × 75 + 3, giving 21, 96 or 171. y is the offset below
        ''' the block top. The row is only stored.
        ''' </summary>
        Sub SetAggrCoords(ByVal row As Long, ByVal column As Long, ByVal y As Double)
            Me.row = row
            Me.col = column
            Dim space As Long
            space = 3
            Me.x1 = 18 + column * (Me.w + space) + space
            Me.y1 = y
        End Sub

        Sub SetParentShape(ByVal shape As Visio.Shape)
            Me.ParentShape = shape
        End Sub

        Public ReadOnly Property Height() As Double
            Get
                Return h
            End Get
        End Property

        Public ReadOnly Property LUNCount() As Long
            Get
                Return Me._luncount
            End Get
        End Property

        Public ReadOnly Property RootVolume() As Boolean
            Get
                Return Me.Root
            End Get
        End Property

        Public ReadOnly Property Name() As String
            Get
                Return Me.VolumeName
            End Get
        End Property

        ''' <summary>
        ''' y_start is the block's top. The fill shows mirroring first, then guarantee none, then
        ''' the normal volume fill.
        ''' </summary>
        Sub Draw(ByVal y_start As Double)
            Dim y As Double
            Dim luncount As Long
            Dim Lun As LUNContainer

            y = y_start - Me.y1
            luncount = 0
            If (Me.Mirrored) Then
                Me.MasterShape = draw_container(Me.x1, y, Me.x1 + Me.w, y - Me.h, "Mirrored from " + MirrorSource, "RGB(204,255,204)")
            ElseIf (Me.VolumeGuarantee = "none") Then
                Me.MasterShape = draw_container(Me.x1, y, Me.x1 + Me.w, y - Me.h, "", "RGB(255,255,170)")
            Else
                Me.MasterShape = draw_container(Me.x1, y, Me.x1 + Me.w, y - Me.h, "", "5")
            End If

            If (Me._luncount = 0) Then
                If (SnapReserve > 0) Then
                    ' Only volumes without LUNs show the snap reserve, as a band at the right end.
                    ' SnapReserve is a fraction here, so 0.2 gives a band from 57.6 to 72 labeled
                    ' "20%".
                    draw_container2(Me.MasterShape, w * (1 - Me.SnapReserve), 0, w, h, CLng(SnapReserve * 100) & "%", "RGB(255,153,204)", "Net Normal", "1in", "5 pt", "0")
                End If
            End If

            For Each Lun In LUNList
                luncount = luncount + 1
                Lun.Draw(Me.MasterShape, luncount)
            Next

            If (isContinued) Then
                ' The labels hang below the box: the name takes the left two thirds and the size
                ' the right third.
                label_container(Me.x1, y - Me.h, Me.w * 0.67, 2, "left", "Volume:", VolumeName + "(Cont)")
            Else
                label_container(Me.x1, y - Me.h, Me.w * 0.67, 2, "left", "Volume:", VolumeName)
            End If
            label_container(Me.x1 + Me.w * 0.67, y - Me.h, Me.w * 0.33, 2, "right", "Size: ", Size & Unit & "(" & provisionedPct & "%)")

        End Sub

    End Class

    ''' <summary>
    ''' Each LUN needs 2.8, plus 0.4 below and 0.5 above. For example, 3 LUNs give 9.3. Zero or one
    ''' LUN gives 3.7, the same height one LUN would need, so empty volumes still get room for a
    ''' label.
    ''' </summary>
    Public Function getVolHeight(ByVal lunCount As Integer) As Double
        ' determines the height for a volume and its luns
        ' must take into account of the volume and lun label and at 
        ' least one empty LUN
        If (lunCount > 1) Then
            getVolHeight = (lunCount * 2.8 + 0.5 + 0.4)
        Else
            getVolHeight = 3.7
        End If

    End Function

    ''' <summary>
    ''' Returns the LUN rows whose volumeID matches. The result is empty when the volume has none.
    ''' </summary>
    Function getLunList(ByVal volumeID As Integer, ByVal filerDS As CalreRix.FilerDataSet) As CalreRix.FilerDataSet.LUNRow()
        Dim lrows As CalreRix.FilerDataSet.LUNRow()
        lrows = filerDS.LUN.Select("volumeID=" & volumeID)
        Return lrows
    End Function


    Public Class AggrSubContainer

        ''' <summary>
        ''' h is the block height set by the layout pass. It includes shelf gaps and 3 units of
        ''' padding, but not the aggregate labels drawn below the frame.
        ''' </summary>
        Dim h As Double : Dim vList As List(Of VolContainer)

        Public Sub New()
            Me.h = 0
            vList = New List(Of VolContainer)
        End Sub

        ''' <summary>
        ''' Volumes start 2 units below the aggregate frame's top edge.
        ''' </summary>
        Public Sub DrawVols(ByVal y As Double)
            Dim volContainer As VolContainer
            For Each volContainer In volList
                volContainer.Draw(y - 2)
            Next
        End Sub

        Public Sub AddVolContain(ByVal c As VolContainer)
            volList.Add(c)
        End Sub

        Public Property Height() As Double
            Get
                Return h
            End Get
            Set(ByVal Value As Double)
                h = Value
            End Set
        End Property

        Public Property volList() As List(Of VolContainer)
            Get
                Return Me.vList
            End Get
            Set(ByVal Value As List(Of VolContainer))
                Me.vList = Value
            End Set
        End Property
    End Class

#End Region

#Region "drawing aggregates"
    Sub logical_draw_aggrs(ByVal FilerDS As FilerDataSet, ByVal frow As CalreRix.FilerDataSet.FilerRow)

        Dim aggrName As String
        Dim aggrRow As CalreRix.FilerDataSet.AggregateRow
        Dim _usedSpace As Long
        Dim AggrContainer As AggrContainer
        Dim AggrUsableSize As Long
        Dim dbh As New CalreRix.DBHelper(FilerDS)
        Dim continued As Boolean
        Dim number As Integer
        Dim m_container As AggrContainer
        Dim limit As Long
        Dim pct As Double


        Dim aggr_h As Double = 18
        Dim aggr_y As Double
        ' Current top y on the page. It starts at 192 for each filer and moves down as aggregate
        ' blocks are drawn.
        Dim m_aggr_h As Double = 192
        Dim m_aggr_y As Double = 228
        Dim m_w As Double = 3.6
        Dim m_x As Double = 3
        Dim numberOfContainers As Integer

        number = 1
        Dim label As String = "(Cont)"

        'get the list of aggregates of the filer
        Dim sc As New CalreRix.SpaceCalculator(FilerDS)
        Dim aggSubContainerList As List(Of AggrSubContainer)
        Dim lunList As FilerDataSet.LUNRow()

        ' Each aggregate row of this filer is handled in turn and continues from the y left by the
        ' previous one.
        For Each aggrRow In filerDS.Aggregate.Select("filerID =" & frow.FilerID)

            '1. create aggrContianer for each aggr
            aggrName = aggrRow.Name
            'here get usablesize
            AggrUsableSize = sc.AggrUsableSize(aggrRow, "GB")
            _usedSpace = (dbh.GetAggrUsedSpace(aggrRow.AggregateID) / 1024)

            pct = _usedSpace / AggrUsableSize

            ' The current m_aggr_h is passed as start_y, so the first block's layout is sized to
            ' the space still free on this page.
            AggrContainer = New AggrContainer(aggrName, aggrRow.AggregateID, AggrUsableSize, _usedSpace, aggrRow.Disks, aggrRow.DiskType, m_aggr_h, aggrRow, FilerDS)

            continued = False
            For Each aggrsubContainer As AggrSubContainer In AggrContainer.aggrSubConList
                ' A new page is started for every later block of the same aggregate. It is also
                ' started when the page already has content, this block would leave less than 20
                ' units, and the block is shorter than 172; taller blocks are drawn without a page
                ' break.
                If continued Or (((m_aggr_h < 192) AndAlso (m_aggr_h - aggrsubContainer.Height) < 20) AndAlso (aggrsubContainer.Height < 172)) Then
                    number = number + 1
                    ' number never resets across aggregates, so the first extra page is "(Cont 2)"
                    ' and later ones count up for the whole filer.
                    If (number > 1) Then
                        label = "(Cont " & number & ")"
                    End If
                    currentPageObj = make_new_page("Logical Storage View " + frow.Hostname + label, "Logical Storage View for " & frow.Hostname & "(" & number & ")", filerDS.Project(0).ProjectName)

                    change_scale_to_12inch_per_foot()
                    logical_legend()
                    m_aggr_h = 192
                End If
                ' Blocks of zero height are not drawn and do not set continued.
                If aggrsubContainer.Height > 0 Then
                    AggrContainer.Draw(m_aggr_h, aggrsubContainer.Height, continued)
                    aggrsubContainer.DrawVols(m_aggr_h)
                    ' The step covers the block, its labels and gaps. For example, at 192 a block
                    ' of 60 moves the next top to 192 - 60 - 7 = 125.
                    m_aggr_h = m_aggr_h - aggrsubContainer.Height - 1 - 2 - 2 - 2
                    continued = True
                End If
            Next

        Next

    End Sub
#End Region

End Module
