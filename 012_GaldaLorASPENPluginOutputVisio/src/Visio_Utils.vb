Imports Microsoft.Office.Interop

''' <summary>
''' The public and friend fields below are shared, module-wide layout state. SetScale writes the
''' head and column positions, the position functions read the shelf and loop-table globals, and the
''' shape dictionaries are filled while cards and cables are drawn.
''' </summary>
Public Module Visio_Utils

    ''' <summary>
    ''' head1_x, head2_x, head1_middle_x, head_y and max_columns are written only by SetScale, and
    ''' only for scales 1, 0.75 and 0.5. Until such a call they hold zero or the last scale's
    ''' values.
    ''' </summary>
    Public head1_x As Double
    Public head2_x As Double ' beginning x position of head 2
    Public head1_middle_x As Double ' position for the cabinet in between the heads
    ''' <summary>
    ''' head_y is a Long, so a fractional value assigned by SetScale is rounded on storage. For
    ''' example, the 0.75 branch computes 89.06 and stores 89.
    ''' </summary>
    Public head_y As Long
    ''' <summary>
    ''' max_columns is 4 at scale 1 and 6 at scales 0.75 and 0.5.
    ''' </summary>
    Public max_columns As Long
    Private mastObj As Visio.Master
    Private shpObj As Visio.Shape
    Public luncountDict As Dictionary(Of String, Long)
    Private visoptions As VisioOutputOptions
    Private y_ptr As Double
    Private y_upper As Double
    Private y_lower As Double
    Private _Shapes As Dictionary(Of String, Visio.Shape)
    ''' <summary>
    ''' Of these three dictionaries, only PCICardShapes is filled here, by DrawCard, with keys of
    ''' the form "hostname:slot". Adding a key that already exists makes Dictionary.Add throw.
    ''' </summary>
    Friend ControllerShapes As New Dictionary(Of String, Visio.Shape)
    Friend PCICardShapes As New Dictionary(Of String, Visio.Shape)
    Friend FCSwitchShapes As New Dictionary(Of String, Visio.Shape)
    Private project_name As String

    ''' <summary>
    ''' The values carry the same Location and BoxNumber pair that FMCLoopboxLocation and
    ''' make_loopbox_fmc take as input.
    ''' </summary>
    Friend fmcStackCoordinates As New Dictionary(Of Long, FMCShelfCoordinates)
    Friend loopaddress As New Dictionary(Of String, ShelfCoordinates)
    ''' <summary>
    ''' Row and Column have the same meaning as the row and col arguments of shelf_x, shelf_y and
    ''' looptable_y, where row 1 is the upper shelf row and row 2 the lower.
    ''' </summary>
    Structure ShelfCoordinates
        Dim Row As Long
        Dim Column As Long
    End Structure

    Structure FMCShelfCoordinates
        Dim Location As String
        Dim BoxNumber As Long
    End Structure

    ''' <summary>
    ''' FMCLoopboxLocation returns this structure. Both row and column lie in 1 to 6 on the FMC
    ''' grid, and make_loopbox_fmc turns them into page inches.
    ''' </summary>
    Structure FMCLoopBoxCoords
        Dim row As Long
        Dim column As Long
    End Structure

    ''' <summary>
    ''' VB array bounds are upper indexes. front_cab therefore holds 11 entries (0 to 10), and
    ''' front_cab_slots is 11 by 43, with slot indexes 0 to 42.
    ''' </summary>
    Friend front_cab(10) As Visio.Shape
    Friend front_cab_slots(10, 42) As Visio.Shape

    ''' <summary>
    ''' Appends a page to VisioEngine.pagesObj, names it and gives it a title border. It does not
    ''' change VisioEngine.currentPageObj, while every drop and draw routine below works on
    ''' currentPageObj. The caller must therefore make the new page current before placing shapes on
    ''' it.
    ''' </summary>
    Friend Function make_new_page(ByVal tabname As String, ByVal title As String, ByVal project As String) As Visio.Page
        make_new_page = VisioEngine.pagesObj.Add
        make_new_page.Name = tabname
        ' The border is kept only in this local. Later code reaches it through the page's shapes.
        Dim border As Visio.Shape = make_border(make_new_page, project, title)
    End Function

    Function make_border(ByVal obj As Visio.Page, ByVal project As String, ByVal title As String) As Visio.Shape
        ' The title block is always dropped at the fixed page point (62.4, 50.4), whatever scale
        ' or paper size is set later.
        make_border = obj.Drop(VisioEngine.ess_Stencil.Masters.Item("Small Title min margin"), 62.4, 50.4)
        Dim undoScope As Long
        ' The three property writes share one undo scope, so they undo as a single step. Passing
        ' True to EndUndoScope commits that step.
        undoScope = VisioEngine.vizApp.BeginUndoScope("Custom Properties")
        Dim index As Long = 0
        Dim cellFrmla As String
        ' A Visio cell formula is read as literal text only inside double quotes. A project named
        ' P1 is therefore written as the five-character formula "P1", quotes included.
        cellFrmla = """" & Replace(project, """", """""") & """"
        make_border.Cells("Prop.Project.value").formula = cellFrmla
        index = 1
        cellFrmla = """" & Replace(title, """", """""") & """"
        make_border.Cells("Prop.Title.value").formula = cellFrmla
        index = 2
        ' The Page property is always set to 1, however many pages the document has.
        make_border.Cells("Prop.Page.value").formula = """" & "1" & """"
        VisioEngine.vizApp.EndUndoScope(undoScope, True)
        Return make_border
    End Function

    Public Function make_cabinet(ByVal x As Double, ByVal y As Double) As Visio.Shape
        ' The cabinet's pin lands at (x, y) on the current page. The FALSE formula is written into
        ' its LinePattern cell right after the drop.
        make_cabinet = VisioEngine.currentPageObj.Drop(VisioEngine.cab_Stencil.Masters.Item("42U Cabinet"), x, y)
        make_cabinet.Cells("LinePattern").Formula = "FALSE"
    End Function

    ''' <summary>
    ''' Writes four page-sheet cells and sets y_upper and y_lower to 192 and 18. Unlike SetScale, it
    ''' leaves the shelf, loop-table and head globals untouched. Shapes placed afterwards still
    ''' follow whatever SetScale last set.
    ''' </summary>
    Public Sub change_scale_to_12inch_per_foot()
        VisioEngine.currentPageObj.PageSheet.CellsSRC(1, 10, 1).FormulaU = "17 ft"
        VisioEngine.currentPageObj.PageSheet.CellsSRC(1, 10, 0).FormulaU = "22 ft"
        VisioEngine.currentPageObj.PageSheet.CellsSRC(1, 10, 4).FormulaU = "0.5 in"
        VisioEngine.currentPageObj.PageSheet.CellsSRC(1, 10, 5).FormulaU = "1 ft"
        y_upper = 192
        y_lower = 18
    End Sub

    ''' <summary>
    ''' Writes the same four cells with the same values as the SetScale(0.75) branch. However,
    ''' y_upper, y_lower and all layout globals keep their previous values.
    ''' </summary>
    Public Sub change_scale_to_34inch_per_foot()
        VisioEngine.currentPageObj.PageSheet.CellsSRC(1, 10, 1).FormulaU = "11 ft 4 in"
        VisioEngine.currentPageObj.PageSheet.CellsSRC(1, 10, 0).FormulaU = "14 ft 8 in"
        VisioEngine.currentPageObj.PageSheet.CellsSRC(1, 10, 4).FormulaU = "0.75 in"
        VisioEngine.currentPageObj.PageSheet.CellsSRC(1, 10, 5).FormulaU = "1 ft"

    End Sub

    ''' <summary>
    ''' Writes the same four values as the SetScale(1) branch. It sets none of that branch's y
    ''' bounds or layout globals.
    ''' </summary>
    Public Sub change_scale_to_1inch_per_foot()
        VisioEngine.currentPageObj.PageSheet.CellsSRC(1, 10, 1).FormulaU = "8 ft 6 in"
        VisioEngine.currentPageObj.PageSheet.CellsSRC(1, 10, 0).FormulaU = "11 ft"
        VisioEngine.currentPageObj.PageSheet.CellsSRC(1, 10, 4).FormulaU = "1 in"
        VisioEngine.currentPageObj.PageSheet.CellsSRC(1, 10, 5).FormulaU = "1 ft"

    End Sub

    ''' <summary>
    ''' Overwrites two of the cells that SetScale and the change_scale_* routines write, plus one
    ''' more cell. Called after them, it replaces their first two values; called before them, its
    ''' values are replaced.
    ''' </summary>
    Public Sub change_to_a4()
        VisioEngine.currentPageObj.PageSheet.CellsSRC(1, 10, 0).FormulaU = "23.385826771654 ft"
        VisioEngine.currentPageObj.PageSheet.CellsSRC(1, 10, 1).FormulaU = "16.535433070866 ft"
        VisioEngine.currentPageObj.PageSheet.CellsSRC(1, 10, 6).FormulaU = "5"
    End Sub
    ''' <summary>
    ''' The x position depends only on the column: start_x + col * colspace. After SetScale(1),
    ''' where start_x is 18 and colspace is 29, column 2 sits at 18 + 58 = 76.
    ''' </summary>
    Function shelf_x(ByVal row As Long, ByVal col As Long) As Double
        shelf_x = start_x + col * colspace
    End Function

    ''' <summary>
    ''' Row 1 steps down from shelfrow1_y and any other row steps up from shelfrow2_y, by a pitch of
    ''' 5.25 or 7 per shelf ID. Is10Shelves selects pitch 7 only in row 1, while the DS4243 flag
    ''' selects 7 in both rows and also bumps the ID. After SetScale(1), row 1 shelf 2 is 46 - 2 *
    ''' 5.25 = 35.5; with the DS4243 flag it is 46 - 3 * 7 = 25.
    ''' </summary>
    Function shelf_y(ByVal row As Long, ByVal col As Long, ByVal shelfid As Long) As Double
        ' row 1 descends from top, row 2 ascends from bottom
        ' DS4243 has slightly different loop letters, shifting the shelf position
        If (IsDS4243Shelve) Then
            ' shelfid is passed ByVal, so the bump changes only this call's copy and the caller's
            ' ID stays as it was.
            shelfid = shelfid + 1
        End If
        If row = 1 Then
            If Not IsDS4243Shelve And Not Is10Shelves Then
                shelf_y = shelfrow1_y - ((shelfid) * 5.25)
            Else
                shelf_y = shelfrow1_y - ((shelfid) * 7)
            End If
        Else
            If Not IsDS4243Shelve Then
                shelf_y = shelfrow2_y + ((shelfid) * 5.25)
            Else
                shelf_y = shelfrow2_y + ((shelfid) * 7)
            End If
        End If
    End Function


    ''' <summary>
    ''' FMC columns are 27 inches apart starting at x = 6, with 3 more inches before columns 4 to 6,
    ''' and the result adds 9.5. Column 1 gives 15.5; column 4 gives 6 + 81 + 3 + 9.5 = 99.5. IIf
    ''' returns an Object, which is converted into the Long colOffset.
    ''' </summary>
    Function shelf_x_fmc(ByVal row As Long, ByVal column As Long, ByVal shelfID As Long) As Double
        Dim colOffset As Long
        colOffset = IIf(column >= 4, 3, 0)
        'This is the first column plus the number of columns up to the current column, then add 9.5 inch for disk width
        shelf_x_fmc = 6 + ((column - 1) * 27) + colOffset + 9.5
    End Function
    ''' <summary>
    ''' Grid rows are 18 inches apart starting at 12.5. Rows 4 and above add 0.75 and stack shelves
    ''' upward by 5.25 per ID, while rows 1 to 3 add 15.75 and stack downward. Row 4 ID 2 gives 12.5
    ''' + 54 + 0.75 + 10.5 = 77.75; row 1 ID 2 gives 12.5 + 15.75 - 10.5 = 17.75.
    ''' </summary>
    Function shelf_y_fmc(ByVal row As Long, ByVal col As Long, ByVal shelfid As Long) As Double
        ' row 1 descends from top, row 2 ascends from bottom
        Dim shelfcorrection As Double
        If row >= 4 Then
            shelfcorrection = 0.75 'Account for the half tile at the top of the new rack
            '.75 inch between each shelf.  ID is +1, and need to shift each shelf down by 1.75 for each shelfID
            shelf_y_fmc = 12.5 + ((row - 1) * 18) + shelfcorrection + (shelfid * 3 * 1.75)
        Else
            'Reverse the order if in row 1 or 2
            shelfcorrection = 15.75 ''Account for the half tile at the bottom of the new rack
            '.75 inch between each shelf.  ID is +1, and need to shift each shelf down by 1.75 for each shelfID
            shelf_y_fmc = 12.5 + ((row - 1) * 18) + shelfcorrection - (shelfid * 3 * 1.75)
        End If
    End Function
    ''' <summary>
    ''' Returns the left edge of the FMC grid cell, which is shelf_x_fmc without the 9.5 and the
    ''' same left edge make_loopbox_fmc draws. Column 1 is 6; column 5 is 6 + 108 + 3 = 117.
    ''' </summary>
    Function loopinfo_x_fmc(ByVal row As Long, ByVal column As Long, ByVal shelfID As Long) As Double
        Dim colOffset As Long
        colOffset = IIf(column >= 4, 3, 0)
        'This is the first column plus the number of columns up to the current column
        loopinfo_x_fmc = 6 + ((column - 1) * 27) + colOffset
    End Function
    ''' <summary>
    ''' Uses the same 18-inch rows and 5.25-per-ID step as shelf_y_fmc, with corrections of 11.75
    ''' for rows 4 and up and 5.5 below. Row 4 ID 1 gives 12.5 + 54 + 11.75 + 5.25 = 83.5; row 1 ID
    ''' 1 gives 12.5 + 5.5 - 5.25 = 12.75.
    ''' </summary>
    Function loopinfo_y_fmc(ByVal row As Long, ByVal col As Long, ByVal shelfid As Long) As Double
        ' row 1 descends from top, row 2 ascends from bottom
        Dim shelfcorrection As Double
        If row >= 4 Then
            shelfcorrection = 11.75 'Account for the half tile at the top of the new rack and the disk drive faceplate height
            '.75 inch between each shelf.  ID is +1, and need to shift each shelf down by 1.75 for each shelfID
            loopinfo_y_fmc = 12.5 + ((row - 1) * 18) + shelfcorrection + (shelfid * 3 * 1.75)
        Else
            'Reverse the order if in row 1 or 2
            shelfcorrection = 5.5 'Account for the half tile at the bottom of the new rack
            '.75 inch between each shelf.  ID is +1, and need to shift each shelf down by 1.75 for each shelfID
            loopinfo_y_fmc = 12.5 + ((row - 1) * 18) + shelfcorrection - (shelfid * 3 * 1.75)
        End If

    End Function

    ''' <summary>
    ''' The partner is appended only when singleEnclosure is True and PartnerHostname is non-empty,
    ''' so h1 with partner h2 becomes "h1/h2". That string goes into Prop.NetworkName. The visible
    ''' text is then built as "Hostname: " followed by a field bound to that property.
    ''' </summary>
    Sub label_head(ByVal head_shape As Visio.Shape, ByVal hostname As String, Optional ByVal singleEnclosure As Boolean = False, Optional ByVal PartnerHostname As String = "")
        Dim labelString As String
        labelString = hostname
        If singleEnclosure = True Then
            If (Not PartnerHostname = "") Then
                'This should only happen when proccessing a single-enclosure filer.  
                'Both partners should have gotten a plugin output visio call, and in both of those calls, head_1 was visualized, so their hostnames will show up in both images
                labelString = labelString + "/" + PartnerHostname
            End If
        End If
        head_shape.Cells("Height").Formula = "Height*2400"
        head_shape.Cells("Width").Formula = "Width*0.5"
        head_shape.CellsSRC(1, 17, 5).FormulaU = "FALSE"
        head_shape.CellsSRC(3, 0, 1).FormulaU = "1"
        head_shape.CellsSRC(1, 11, 5).FormulaU = "1"
        ' Stored as a quoted literal so the hostname is kept verbatim rather than evaluated as a
        ' formula.
        head_shape.Cells("Prop.NetworkName.Value").FormulaU = """" & labelString & """"
        ' Order matters here. The non-appending label_str writes over the start of the text first,
        ' then label_prop appends the field after it.
        label_str(head_shape, "Hostname: ", False)
        label_prop(head_shape, "Prop.NetworkName", True)
    End Sub

    ''' <summary>
    ''' Selects a character range and replaces it with str. With append the range starts at
    ''' CharCount, the current end, so str goes after the existing text. Without append it covers
    ''' characters 0 to Len(str), so existing text "ABCDEF" labelled with "XY" becomes "XYCDEF".
    ''' </summary>
    Sub label_str(ByVal myshape As Visio.Shape, str As String, append As Boolean)
        Dim curr_char_pos, end_char_pos, str_len As Long
        Dim myCharacters As Visio.Characters
        myCharacters = myshape.Characters
        If append Then
            curr_char_pos = myCharacters.CharCount
        Else
            curr_char_pos = 0
        End If
        str_len = Len(str)
        myCharacters.Begin = curr_char_pos
        end_char_pos = curr_char_pos + str_len
        myCharacters.End = end_char_pos
        myCharacters.Text = str
    End Sub

    ''' <summary>
    ''' Reads the property's current result only to learn its length, which sizes the range.
    ''' AddCustomFieldU then puts a field with propname as its formula (format 0) into that range,
    ''' so the shape shows the live property value and follows later changes. An empty property
    ''' gives a zero-length range, and the field is inserted at the start position.
    ''' </summary>
    Sub label_prop(ByVal myshape As Visio.Shape, ByVal propname As String, ByVal append As Boolean)
        Dim lblstr As String
        Dim curr_char_pos, end_char_pos, str_len As Long
        Dim myCharacters As Visio.Characters
        myCharacters = myshape.Characters
        If append Then
            curr_char_pos = myCharacters.CharCount
        Else
            curr_char_pos = 0
        End If
        lblstr = myshape.Cells(propname & ".Value").ResultStr("")
        str_len = Len(lblstr)
        myCharacters.Begin = curr_char_pos
        end_char_pos = curr_char_pos + str_len
        myCharacters.End = end_char_pos
        myCharacters.AddCustomFieldU(propname, 0)
    End Sub

    ''' <summary>
    ''' Draws an unfilled rectangle around a shelf stack. It is always 25.8 wide, from x - 9.5 to x
    ''' + 16.3. In row 1 the box reaches down to y - 72.25 with Is10Shelves, y - 35.5 for other
    ''' non-DS4243 shelves, and y - 33.75 for DS4243. Any other row spans y - 0.5 to y + 40.5
    ''' regardless of shelf type. For row 1 at (76, 35.5) with neither flag, the corners are (66.5,
    ''' 41.25) and (92.3, 0).
    ''' </summary>
    Sub make_loopbox(ByVal x As Double, ByVal y As Double, ByVal row As Long)
        Dim shape As Visio.Shape
        'We'll have the loop box surround the box label too. 
        If row = 1 Then
            ' Is10Shelves is tested first, so it takes precedence when the DS4243 flag is also
            ' set.
            If Is10Shelves Then
                '28.5cm=11.14", 16.3cm=6.39"
                shape = VisioEngine.currentPageObj.DrawRectangle(x - 9.5, y + 7 + 0.5, x + 16.3, y - 72.25)
            ElseIf Not IsDS4243Shelve Then
                '28.5cm=11.14", 16.3cm=6.39"
                shape = VisioEngine.currentPageObj.DrawRectangle(x - 9.5, y + 5.25 + 0.5, x + 16.3, y - 35.5)
            Else
                '28.5cm=11.14", 16.3cm=6.39"
                shape = VisioEngine.currentPageObj.DrawRectangle(x - 9.5, y + 7 + 0.5, x + 16.3, y - 33.75)
            End If
        Else
            shape = VisioEngine.currentPageObj.DrawRectangle(x - 9.5, y - 0.5, x + 16.3, y + 40.5)
        End If
        shape.FillStyle = "None"
        shape.LineStyle = "Net Normal"
        shape.CellsSRC(1, 2, 1).FormulaU = "19" ' red line
        shape.CellsSRC(1, 2, 3).FormulaU = "0.0625ft" ' heavier line
    End Sub

    ''' <summary>
    ''' Location "A" places boxes in columns 1 to 3; any other location mirrors them into columns 6
    ''' to 4. Boxes 1 to 3 fill row 1, boxes 4 to 6 fill row 6, and boxes 7 to 10 run down the outer
    ''' column in rows 2, 5, 3, 4.
    ''' </summary>
    Function FMCLoopboxLocation(ByVal boxNumber As Long, ByVal location As String) As FMCLoopBoxCoords
        ' returns the Row, column location as a value (1-6)
        FMCLoopboxLocation.row = 1
        FMCLoopboxLocation.column = 1

        If location = "A" Then
            Select Case boxNumber
                Case 1
                    FMCLoopboxLocation.column = 1
                    FMCLoopboxLocation.row = 1
                Case 2
                    FMCLoopboxLocation.column = 2
                    FMCLoopboxLocation.row = 1
                Case 3
                    FMCLoopboxLocation.column = 3
                    FMCLoopboxLocation.row = 1
                Case 4
                    FMCLoopboxLocation.column = 1
                    FMCLoopboxLocation.row = 6
                Case 5
                    FMCLoopboxLocation.column = 2
                    FMCLoopboxLocation.row = 6
                Case 6
                    FMCLoopboxLocation.column = 3
                    FMCLoopboxLocation.row = 6
                Case 7
                    FMCLoopboxLocation.column = 1
                    FMCLoopboxLocation.row = 2
                Case 8
                    FMCLoopboxLocation.column = 1
                    FMCLoopboxLocation.row = 5
                Case 9
                    FMCLoopboxLocation.column = 1
                    FMCLoopboxLocation.row = 3
                Case 10
                    FMCLoopboxLocation.column = 1
                    FMCLoopboxLocation.row = 4
            End Select
        Else
            Select Case boxNumber
                Case 1
                    FMCLoopboxLocation.column = 6
                    FMCLoopboxLocation.row = 1
                Case 2
                    FMCLoopboxLocation.column = 5
                    FMCLoopboxLocation.row = 1
                Case 3
                    FMCLoopboxLocation.column = 4
                    FMCLoopboxLocation.row = 1
                Case 4
                    FMCLoopboxLocation.column = 6
                    FMCLoopboxLocation.row = 6
                Case 5
                    FMCLoopboxLocation.column = 5
                    FMCLoopboxLocation.row = 6
                Case 6
                    FMCLoopboxLocation.column = 4
                    FMCLoopboxLocation.row = 6
                Case 7
                    FMCLoopboxLocation.column = 6
                    FMCLoopboxLocation.row = 2
                Case 8
                    FMCLoopboxLocation.column = 6
                    FMCLoopboxLocation.row = 5
                Case 9
                    FMCLoopboxLocation.column = 6
                    FMCLoopboxLocation.row = 3
                Case 10
                    FMCLoopboxLocation.column = 6
                    FMCLoopboxLocation.row = 4
            End Select
        End If
    End Function

    ''' <summary>
    ''' Grid cells are 27 wide starting at x = 6, with 3 extra inches for columns 4 and up. They are
    ''' 18 tall starting at y = 12.5, with 5 extra inches for rows 4 and up. Each rectangle is 26 by
    ''' 17. Box 4 on side A (row 6, column 1) spans (6, 107.5) to (32, 124.5); box 2 on the other
    ''' side (row 1, column 5) spans (117, 12.5) to (143, 29.5).
    ''' </summary>
    Sub make_loopbox_fmc(ByVal boxNumber As Long, ByVal Location As String)
        Dim shape As Visio.Shape
        Dim x As Double
        Dim y As Double
        Dim x2 As Double
        Dim y2 As Double
        Dim LoopBoxXYCoords As FMCLoopBoxCoords
        Dim xOffset As Double
        Dim yOffset As Double

        x = 6 'The first row is at x = 6
        y = 12.5 'the first row is at y = 12.5 for all FMC racks
        LoopBoxXYCoords = FMCLoopboxLocation(boxNumber, Location)

        'This is the first column plus the number of columns up to the current column
        xOffset = IIf(LoopBoxXYCoords.column >= 4, 3, 0)
        x = x + ((LoopBoxXYCoords.column - 1) * 27) + xOffset
        x2 = x + 26

        'Account for the half height pluggable amp at the top of the new rack
        yOffset = IIf(LoopBoxXYCoords.row >= 4, 5, 0)
        y = y + ((LoopBoxXYCoords.row - 1) * 18) + yOffset
        y2 = y + 17
        shape = VisioEngine.currentPageObj.DrawRectangle(x, y, x2, y2)
        shape.FillStyle = "None"
        shape.LineStyle = "Net Normal"
        shape.CellsSRC(1, 2, 1).FormulaU = "19" ' red line
        shape.CellsSRC(1, 2, 3).FormulaU = "0.0625ft" ' heavier line
    End Sub

    ''' <summary>
    ''' Builds a table of 1.5-inch-tall rectangles: a 5-wide label column and a value column out to
    ''' 24, starting 1 inch right of x. Without DS4243, the title sits at y+3..4.5, In A at y+1.5..3
    ''' and In B at y..y+1.5, with Out A and Out B below y down to y-3. With DS4243, all rows move
    ''' up: title 10..11.5, In A 8.5..10, In B 7..8.5, Out A 5.5..7 and Out B 4..5.5.
    ''' </summary>
    Sub make_loopinfo_table(ByVal in_a_port As String, ByVal in_b_port As String, ByVal x As Double, ByVal y As Double, Optional ByVal out_a_port As String = Nothing, Optional ByVal out_b_port As String = Nothing)
        Dim shape1, shape2, shape3, shape4 As Visio.Shape
        Dim first_col_width As Long = 5
        Dim line_thickness As String = "1 pt"
        Dim shape5, shape6 As Visio.Shape
        Dim line_thickness_fmc As String = "1 pt"
        Dim tbl_width As Long = 24
        Dim draw_pattern As String = "Superfine"
        ' x is ByVal, so this 1-inch shift stays local to the call.
        x = x + 1

        ' drop Info text
        If isDS4243shelve Then
            shape1 = VisioEngine.currentPageObj.DrawRectangle(x, y + 10, x + tbl_width, y + 11.5)
        Else
            shape1 = VisioEngine.currentPageObj.DrawRectangle(x, y + 3, x + tbl_width, y + 4.5)
        End If
        shape1.Text = "Disk Stack Info:"
        shape1.TextStyle = "Net Normal"
        shape1.LineStyle = draw_pattern
        shape1.FillStyle = draw_pattern
        shape1.CellsSRC(3, 0, 7).FormulaU = "6 pt"

        'Drop IN-A text
        If isDS4243shelve Then
            shape3 = VisioEngine.currentPageObj.DrawRectangle(x, y + 8.5, x + first_col_width, y + 10)
        Else
            shape3 = VisioEngine.currentPageObj.DrawRectangle(x, y + 1.5, x + first_col_width, y + 3)
        End If
        shape3.Text = "In A Port:"
        shape3.TextStyle = "Net Normal"
        shape3.LineStyle = draw_pattern
        shape3.FillStyle = draw_pattern
        shape3.CellsSRC(3, 0, 7).FormulaU = "4 pt"
        shape3.CellsSRC(4, 0, 6).FormulaU = "0"

        shape3.CellsSRC(1, 11, 0).FormulaU = line_thickness
        shape3.CellsSRC(1, 11, 1).FormulaU = line_thickness_fmc

        'Drop IN-B Port Text
        If isDS4243shelve Then
            shape4 = VisioEngine.currentPageObj.DrawRectangle(x, y + 7, x + first_col_width, y + 8.5)
        Else
            shape4 = VisioEngine.currentPageObj.DrawRectangle(x, y, x + first_col_width, y + 1.5)
        End If
        shape4.Text = "In B Port:"
        shape4.TextStyle = "Net Normal"
        shape4.LineStyle = draw_pattern
        shape4.FillStyle = draw_pattern
        shape4.CellsSRC(3, 0, 7).FormulaU = "4 pt"
        shape4.CellsSRC(4, 0, 6).FormulaU = "0"
        shape4.CellsSRC(1, 11, 0).FormulaU = line_thickness
        shape4.CellsSRC(1, 11, 1).FormulaU = line_thickness_fmc

        'Create In-A Port Values
        If isDS4243shelve Then
            ' Reusing shape1 only repoints the variable. The title rectangle drawn earlier stays
            ' on the page.
            shape1 = VisioEngine.currentPageObj.DrawRectangle(x + first_col_width, y + 8.5, x + tbl_width, y + 10)
        Else
            shape1 = VisioEngine.currentPageObj.DrawRectangle(x + first_col_width, y + 1.5, x + tbl_width, y + 3)
        End If
        shape1.Text = in_a_port
        shape1.TextStyle = "Net Normal"
        shape1.LineStyle = draw_pattern
        shape1.FillStyle = draw_pattern
        shape1.CellsSRC(3, 0, 7).FormulaU = "5 pt"
        shape1.CellsSRC(4, 0, 6).FormulaU = "0"
        shape1.CellsSRC(1, 11, 0).FormulaU = line_thickness
        shape1.CellsSRC(1, 11, 1).FormulaU = line_thickness_fmc

        'Create In-B Port Values
        If isDS4243shelve Then
            shape2 = VisioEngine.currentPageObj.DrawRectangle(x + first_col_width, y + 7, x + tbl_width, y + 8.5)
        Else
            shape2 = VisioEngine.currentPageObj.DrawRectangle(x + first_col_width, y, x + tbl_width, y + 1.5)
        End If
        shape2.Text = in_b_port
        shape2.TextStyle = "Net Normal"
        shape2.LineStyle = draw_pattern
        shape2.FillStyle = draw_pattern
        shape2.CellsSRC(3, 0, 7).FormulaU = "5 pt"
        shape2.CellsSRC(4, 0, 6).FormulaU = "0"
        shape2.CellsSRC(1, 11, 0).FormulaU = line_thickness
        shape2.CellsSRC(1, 11, 1).FormulaU = line_thickness_fmc

        ' The Out rows are drawn only when both out ports are supplied. An empty string counts as
        ' supplied, while passing just one port draws neither Out row.
        If Not out_a_port Is Nothing AndAlso Not out_b_port Is Nothing Then
            ' draw out-a
            If isDS4243shelve Then
                ' The corners are given top first here. DrawRectangle still covers the same area,
                ' between y+5.5 and y+7.
                shape5 = VisioEngine.currentPageObj.DrawRectangle(x, y + 7, x + first_col_width, y + 5.5)
            Else
                shape5 = VisioEngine.currentPageObj.DrawRectangle(x, y, x + first_col_width, y - 1.5)
            End If
            shape5.Text = "Out A Port:"
            shape5.TextStyle = "Net Normal"
            shape5.LineStyle = draw_pattern
            shape5.FillStyle = draw_pattern
            shape5.CellsSRC(3, 0, 7).FormulaU = "4 pt"
            shape5.CellsSRC(4, 0, 6).FormulaU = "0"
            shape5.CellsSRC(1, 11, 0).FormulaU = line_thickness
            shape5.CellsSRC(1, 11, 1).FormulaU = line_thickness_fmc

            ' draw out-b
            If isDS4243shelve Then
                shape6 = VisioEngine.currentPageObj.DrawRectangle(x, y + 5.5, x + first_col_width, y + 4)
            Else
                shape6 = VisioEngine.currentPageObj.DrawRectangle(x, y - 1.5, x + first_col_width, y - 3)
            End If
            shape6.Text = "Out B Port:"
            shape6.TextStyle = "Net Normal"
            shape6.LineStyle = draw_pattern
            shape6.FillStyle = draw_pattern
            shape6.CellsSRC(3, 0, 7).FormulaU = "4 pt"
            shape6.CellsSRC(4, 0, 6).FormulaU = "0"
            shape6.CellsSRC(1, 11, 0).FormulaU = line_thickness
            shape6.CellsSRC(1, 11, 1).FormulaU = line_thickness_fmc

            If isDS4243shelve Then
                shape3 = VisioEngine.currentPageObj.DrawRectangle(x + first_col_width, y + 7, x + tbl_width, y + 5.5)
            Else
                shape3 = VisioEngine.currentPageObj.DrawRectangle(x + first_col_width, y, x + tbl_width, y - 1.5)
            End If
            shape3.Text = out_a_port
            shape3.TextStyle = "Net Normal"
            shape3.LineStyle = draw_pattern
            shape3.FillStyle = draw_pattern
            shape3.CellsSRC(3, 0, 7).FormulaU = "5 pt"
            shape3.CellsSRC(4, 0, 6).FormulaU = "0"
            shape3.CellsSRC(1, 11, 0).FormulaU = line_thickness
            shape3.CellsSRC(1, 11, 1).FormulaU = line_thickness_fmc

            If isDS4243shelve Then
                shape4 = VisioEngine.currentPageObj.DrawRectangle(x + first_col_width, y + 5.5, x + tbl_width, y + 4)
            Else
                shape4 = VisioEngine.currentPageObj.DrawRectangle(x + first_col_width, y - 1.5, x + tbl_width, y - 3)
            End If
            shape4.Text = out_b_port
            shape4.TextStyle = "Net Normal"
            shape4.LineStyle = draw_pattern
            shape4.FillStyle = draw_pattern
            shape4.CellsSRC(3, 0, 7).FormulaU = "5 pt"
            shape4.CellsSRC(4, 0, 6).FormulaU = "0"
            shape4.CellsSRC(1, 11, 0).FormulaU = line_thickness
            shape4.CellsSRC(1, 11, 1).FormulaU = line_thickness_fmc

        End If
    End Sub

    ''' <summary>
    ''' Returns the loop-table row positions that SetScale stores, and any row other than 1 gets the
    ''' row 2 value. After SetScale(1) these are 46 - 36.75 + 1 = 10.25 and 55 + 36.75 + 1 = 92.75.
    ''' </summary>
    Function looptable_y(ByVal row As Long, ByVal col As Long) As Double
        ' row 1 descends from top, row 2 ascends from bottom
        ' DS4243 has different sized shelves resulting in slightly different loop letter location.
        ' the other disk shelves have loop letters which are 1 unit thick positioned in the center,
        ' DS4243 shelfs have a 0.5 loop letter at the top (for row 1) and at the bottom (for row 2).
        If row = 1 Then
            looptable_y = looptable_row1_y

        Else
            looptable_y = looptable_row2_y
        End If
    End Function

    ''' <summary>
    ''' Resizes the shelf using a height factor of 6000 for DS4243 and 2400 otherwise, then builds a
    ''' multi-line label. The label reads: part number field, disk size, "Shelf ID: " followed by
    ''' the ID field, and, when both cabinet arguments are given, a line such as "Cab:2 Slot:15".
    ''' Leaving Cabinet at 0 or CabinetSlot at -1 suppresses both the cabinet line and the 4 pt
    ''' setting.
    ''' </summary>
    Sub label_shelf_rear(ByVal ShelfShape As Visio.Shape, ByVal DiskSize As String, Optional ByVal Cabinet As Long = 0, Optional ByVal CabinetSlot As Long = -1)
        If IsDS4243Shelve Then
            ShelfShape.Cells("Height").Formula = "Height*6000"
        Else
            ShelfShape.Cells("Height").Formula = "Height*2400"
        End If
        ShelfShape.Cells("Width").Formula = "Width*0.96"
        ShelfShape.CellsSRC(1, 17, 5).FormulaU = "FALSE" 'Hide "Controller Configuration" section
        ShelfShape.CellsSRC(3, 0, 1).FormulaU = "0" 'Hide text when resized
        ShelfShape.CellsSRC(4, 0, 6).FormulaU = "0" 'set the text angle to 0
        If Cabinet <> 0 And CabinetSlot <> -1 Then
            ShelfShape.CellsSRC(3, 0, 7).Formula = "4 pt"
        End If
        ' The part number field is written first with append False, so it starts at character 0.
        ' Every later piece is appended behind it.
        label_prop(ShelfShape, "Prop.PartNumber", False)
        label_str(ShelfShape, vbLf & DiskSize, True)
        label_str(ShelfShape, vbLf & "Shelf ID: ", True)
        label_prop(ShelfShape, "Prop.ShelfID", True)
        If Cabinet <> 0 And CabinetSlot <> -1 Then
            label_str(ShelfShape, vbLf & "Cab:" & Cabinet & " Slot:" & CabinetSlot, True)
        End If
    End Sub


    ''' <summary>
    ''' Follows the same label sequence as label_shelf_rear, but always uses a height factor of 2400
    ''' and a width factor of 0.93, whatever the DS4243 flag says.
    ''' </summary>
    Sub label_shelf_rear_fmc(ByVal ShelfShape As Visio.Shape, ByVal DiskSize As String, Optional ByVal Cabinet As Long = 0, Optional ByVal CabinetSlot As Long = -1)
        ShelfShape.Cells("Height").Formula = "Height*2400"
        ShelfShape.Cells("Width").Formula = "Width*0.93"
        ShelfShape.CellsSRC(1, 17, 5).FormulaU = "FALSE" 'Hide "Controller Configuration" section
        ShelfShape.CellsSRC(3, 0, 1).FormulaU = "0" 'Hide text when resized
        ShelfShape.CellsSRC(4, 0, 6).FormulaU = "0" 'Set the text angle to 0
        If Cabinet <> 0 And CabinetSlot <> -1 Then
            ShelfShape.CellsSRC(3, 0, 7).Formula = "4 pt"
        End If
        label_prop(ShelfShape, "Prop.PartNumber", False)
        label_str(ShelfShape, vbLf & DiskSize, True)
        label_str(ShelfShape, vbLf & "Shelf ID: ", True)
        label_prop(ShelfShape, "Prop.ShelfID", True)
        If Cabinet <> 0 And CabinetSlot <> -1 Then
            label_str(ShelfShape, vbLf & "Cab:" & Cabinet & " Slot:" & CabinetSlot, True)
        End If
    End Sub

    ''' <summary>
    ''' Side "A" gets the negative width factor -.663; every other location gets 1.07. The text
    ''' becomes the switch name, a line feed, then a field bound to Prop.ProductDescription.
    ''' </summary>
    Sub label_switch_rear_fmc(ByVal SwitchShape As Visio.Shape, ByVal SwitchName As String, ByVal Location As String)
        Dim visibleText As String = SwitchName
        SwitchShape.Cells("Height").Formula = "Height*967"
        If Location = "A" Then
            SwitchShape.Cells("Width").Formula = "Width*-.663"
        Else
            SwitchShape.Cells("Width").Formula = "Width*1.07"
        End If
        SwitchShape.CellsSRC(1, 17, 5).FormulaU = "FALSE" 'Hide "Controller Configuration" section
        SwitchShape.CellsSRC(3, 0, 1).FormulaU = "0" '"Hide text when resized"
        SwitchShape.CellsSRC(4, 0, 6).FormulaU = "0" '"Set the text angle to 0"

        label_str(SwitchShape, visibleText, False)
        label_str(SwitchShape, vbLf, True)
        label_prop(SwitchShape, "Prop.ProductDescription", True)

    End Sub

    ''' <summary>
    ''' DataTable.Select takes a filter string such as "FilerID = 3" and returns the matching rows.
    ''' Each row becomes one DrawCard call in the order Select returns, and the hostname is looked
    ''' up again for every card. No matching rows means no cards are drawn.
    ''' </summary>
    Sub DrawPCICards(ByVal FilerDS As CalreRix.FilerDataSet, ByVal ControllerShape As Visio.Shape, ByVal ControllerID As Long)
        Dim DB As New CalreRix.DBHelper(FilerDS)
        Dim PCIRow As CalreRix.FilerDataSet.PCICardsRow
        For Each PCIRow In FilerDS.PCICards.Select("FilerID = " & ControllerID)
            DrawCard(ControllerShape, DB.GetHostnamebyFilerID(ControllerID), PCIRow.CardDescription, PCIRow.Slot)
        Next
    End Sub

    ''' <summary>
    ''' Drops the card master for the description, then glues the card's begin and end to the
    ''' controller points "Connections.PCI&lt;Slot&gt;Begin" and "...End". Slot 2, for example, uses
    ''' Connections.PCI2Begin and Connections.PCI2End. The glue positions the card, which was
    ''' dropped at the origin.
    ''' </summary>
    Sub DrawCard(ByVal myShape As Visio.Shape, ByVal Controller As String, ByVal Card As String, ByVal Slot As Long)
        Dim ShapeConnectionPointBegin As String = "Connections.PCI" & Slot & "Begin"
        Dim ShapeConnectionPointEnd As String = "Connections.PCI" & Slot & "End"
        Dim newShape As Visio.Shape
        Dim FromCell, ToCell As Visio.Cell
        Console.WriteLine("PCI Card: " & Card)
        Try
            newShape = makeCardShape(Card)
            FromCell = newShape.CellsU("BeginX")
            ToCell = myShape.CellsU(ShapeConnectionPointBegin)
            FromCell.GlueTo(ToCell)
            FromCell = newShape.CellsU("EndX")
            ToCell = myShape.CellsU(ShapeConnectionPointEnd)
            FromCell.GlueTo(ToCell)
            ' The card is registered only after both glues succeed. A duplicate "host:slot" key
            ' throws here, after the card is already drawn and glued.
            PCICardShapes.Add(Controller & ":" & Slot, newShape)
        Catch ex As Exception
            CalreRix.ASPEN_Util.HandleEx(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Maps a card description to a stencil master name by exact match. Any unlisted description
    ''' gets the same master as "FC Initiator (Dual Port)". The shape is dropped at (0, 0), and
    ''' callers move it by gluing, as DrawCard does.
    ''' </summary>
    Public Function makeCardShape(ByVal CardDescription As String) As Visio.Shape
        Dim CardShape As Visio.Shape
        Dim shapeToDraw As String
        'This is somewhat awkward, as we use the part number in the visio stencils, but the part number is stored in the database
        'Furthermore, the card descriptions match the descriptions of the card type enums of the data access layer
        'This will eventually need to be fixed with images, and these would only need an enum or descriptions  to find them
        Select Case CardDescription
            Case "FC Initiator (Dual Port)" : shapeToDraw = "X2055A vertical"
            Case "FC Initiator (Quad Port)" : shapeToDraw = "X2054A vertical"
            Case "FC Target (Quad Port)" : shapeToDraw = "X1130A vertical"
            Case "Ethernet (Dual Port)" : shapeToDraw = "X1038 vertical"
            Case "Ethernet (Quad Port)" : shapeToDraw = "X1049A right"
            Case "FC Target (Dual Port)" : shapeToDraw = "X1128 vertical"
            Case "Ethernet (Single Port)" : shapeToDraw = "X1005A vertical"
            Case "SAS (Dual Port)" : shapeToDraw = "X2062A vertical"
            Case "SAS (Quad Port)" : shapeToDraw = "X2065A vertical"
            Case "Performance Accelerator Module" : shapeToDraw = "X1937A r5 vertical"
            Case "NVRAM" : shapeToDraw = "X3147"
            Case "iSCSI Target (Dual Port)" : shapeToDraw = "X1029B vertical"
            Case "SCSI-LCD" : shapeToDraw = "X2027B vertical"
            Case Else : shapeToDraw = "X2055A vertical"
        End Select

        'First, grab the shape from the stencil
        CardShape = VisioEngine.CurrentPageObj.Drop(VisioEngine.iocard_Stencil.Masters.Item(shapeToDraw), 0, 0)
        Return CardShape
    End Function

    Sub DrawFCLine(ByVal ModuleShape As Visio.Shape, ByVal shelfModuleConnectionPoint As String, ByVal ControllerShape As Visio.Shape, ByVal controllerConnectionPoint As String, ByVal Color As String)
        ' The drop point (1, 5) has no effect on the final position. Gluing both ends moves the
        ' connector onto the module and controller points.
        Dim FCLine As Visio.Shape = VisioEngine.currentPageObj.Drop(VisioEngine.basic_Stencil.Masters.Item("Dynamic connector"), 1, 5)
        FCLine.CellsSRC(1, 23, 19).FormulaU = 1
        FCLine.CellsSRC(1, 23, 10).FormulaU = 16
        FCLine.CellsSRC(1, 2, 0).FormulaU = "1.0 pt"
        ' Color is written as the cell's formula text as given by the caller.
        FCLine.CellsSRC(1, 2, 1).FormulaU = color
        Dim FromCell As Visio.Cell = FCLine.CellsU("BeginX")
        Dim ToCell As Visio.Cell = ModuleShape.CellsU(shelfModuleConnectionPoint)
        FromCell.GlueTo(ToCell)
        FromCell = FCLine.CellsU("EndX")
        ToCell = ControllerShape.CellsU(controllerConnectionPoint)
        FromCell.GlueTo(ToCell)


        ' Brought to the front so the cable is drawn over the shelf and controller shapes it
        ' joins.
        FCLine.BringToFront()
    End Sub
    'defaults needed for FC callers not using new ISL line
    Sub DrawFCLine2(ByVal ModuleShape As Visio.Shape, ByVal shelfModuleConnectionPoint As String, ByVal ControllerShape As Visio.Shape, ByVal controllerConnectionPoint As String, ByVal Color As String, ByVal row As Long, ByVal col As Long, Optional ByVal shelfID As Long = 1, Optional ByVal moduleName As String = "A")
        Dim BeginX As Double
        Dim newEdge As Visio.Shape
        Dim FromCell, ToCell As Visio.Cell
        ' Only the exact string "Blue" selects the blue master; every other color gets the orange
        ' one. The Color text is still written into the line cell afterwards.
        If color = "Blue" Then
            newEdge = VisioEngine.currentPageObj.Drop(VisioEngine.ess_Stencil.Masters.Item("Blue.Jog Interconn"), 1, 5)
        Else
            newEdge = VisioEngine.currentPageObj.Drop(VisioEngine.ess_Stencil.Masters.Item("OrangeJog Interconn"), 1, 5)
        End If

        newEdge.CellsSRC(1, 2, 1).FormulaU = Color

        FromCell = newEdge.CellsU("BeginX")
        ToCell = ModuleShape.CellsU(shelfModuleConnectionPoint)
        FromCell.GlueTo(ToCell)
        FromCell = newEdge.CellsU("EndX")
        ToCell = ControllerShape.CellsU(controllerConnectionPoint)
        FromCell.GlueTo(ToCell)

        ' x is about 5.714 + 0.525 = 6.239, and y is about 6.239 - 5.610 = 0.629. Each extra shelf
        ' ID shifts the offset by 4 + 8/25.4, about 4.315.
        Dim x As Double = 40 / 7 + 3 * (7 / 40)
        Dim y As Double = x - ((28.5 / 2.54) / 2)

        If moduleName = "A" Then
            BeginX = 40 / 7 + 3 * (7 / 40)
        End If

        'Left To Right Rows 1 to 2
        If row = 1 And col < 3 And moduleName = "A" Then
            BeginX = x - (0.25 * col) + ((shelfID - 1) * (4 + (8 / 25.4)))
        ElseIf row = 1 And col >= 3 And moduleName = "A" Then
            BeginX = y + (0.25 * (col - 3)) + ((shelfID - 1) * (4 + (8 / 25.4)))
        ElseIf row = 1 And col < 3 And moduleName = "B" Then
            BeginX = x + (0.25 * col) + ((shelfID - 1) * (4 + (8 / 25.4)))
        ElseIf row = 1 And col >= 3 And moduleName = "B" Then
            BeginX = y + (0.25 * (col - 3)) + ((shelfID - 1) * (4 + (8 / 25.4)))

            'Right To Left Rows 3 To 4
        ElseIf row = 2 And col < 3 And moduleName = "A" Then
            BeginX = -x - (0.25 * col) - ((shelfID - 1) * (4 + (8 / 25.4)))
        ElseIf row = 2 And col >= 3 And moduleName = "A" Then
            BeginX = -y + (0.25 * (col - 3)) - ((shelfID - 1) * (4 + (8 / 25.4)))
        ElseIf row = 2 And col < 3 And moduleName = "B" Then
            BeginX = -x + (0.25 * col) - ((shelfID - 1) * (4 + (8 / 25.4)))
        ElseIf row = 2 And col >= 3 And moduleName = "B" Then
            BeginX = -y + (0.25 * (col - 3)) - ((shelfID - 1) * (4 + (8 / 25.4)))
        End If

        If shelfID > 1 Then
            BeginX = BeginX - 1.5
        End If

        ' Concatenating a Double with text uses the current culture, which may produce a comma
        ' decimal separator. Replacing it turns "8,804in" into "8.804in", a length Visio can
        ' parse.
        newEdge.CellsSRC(9, 1, 1).FormulaU = (BeginX & "in").Replace(",", ".")

        newEdge.BringToFront()
    End Sub

    ''' <summary>
    ''' Chooses the blue or orange master exactly as DrawFCLine2 does, but writes no color cell and
    ''' no offset. Any color other than "Blue" is drawn orange.
    ''' </summary>
    Sub DrawFCLineFMC(ByVal ModuleShape As Visio.Shape, ByVal shelfModuleConnectionPoint As String, ByVal ControllerShape As Visio.Shape, ByVal controllerConnectionPoint As String, ByVal Color As String)
        Dim FCLine As Visio.Shape
        If color = "Blue" Then
            FCLine = VisioEngine.currentPageObj.Drop(VisioEngine.ess_Stencil.Masters.Item("Blue.Jog Interconn"), 1, 5)
        Else
            FCLine = VisioEngine.currentPageObj.Drop(VisioEngine.ess_Stencil.Masters.Item("OrangeJog Interconn"), 1, 5)
        End If
        Dim FromCell As Visio.Cell = FCLine.CellsU("BeginX")
        Dim ToCell As Visio.Cell = ModuleShape.CellsU(shelfModuleConnectionPoint)
        FromCell.GlueTo(ToCell)
        FromCell = FCLine.CellsU("EndX")
        ToCell = ControllerShape.CellsU(controllerConnectionPoint)
        FromCell.GlueTo(ToCell)


        FCLine.BringToFront()
    End Sub


    Sub Draw_ISL_line_FMC(ByVal ModuleShape As Visio.Shape, ByVal shelfModuleConnectionPoint As String, ByVal ControllerShape As Visio.Shape, ByVal controllerConnectionPoint As String, ByVal Color As String)
        ' Always uses the red flexi master, whatever Color is passed. After gluing, it writes a
        ' formula referring to Width into one cell and a fixed 1.5in into another.
        Dim ISLline As Visio.Shape = VisioEngine.currentPageObj.Drop(VisioEngine.ess_Stencil.Masters.Item("Red.Flexi Interconn"), 1, 5)
        Dim FromCell As Visio.Cell = ISLline.CellsU("BeginX")
        Dim ToCell As Visio.Cell = ModuleShape.CellsU(shelfModuleConnectionPoint)
        FromCell.GlueTo(ToCell)
        FromCell = ISLline.CellsU("EndX")
        ToCell = ControllerShape.CellsU(controllerConnectionPoint)
        FromCell.GlueTo(ToCell)
        ISLline.CellsSRC(9, 0, 0).FormulaU = "Width"
        ISLline.CellsSRC(9, 0, 1).FormulaU = "1.5in"
        ISLline.BringToFront()
    End Sub

    ''' <summary>
    ''' Maps the shelf type to a module master, and types not listed keep the ESH2 Module A default.
    ''' Both DS4243 types share one controller master. The module is dropped at the origin and glued
    ''' to the ModuleA connection points, or to ModuleB only when ModuleSlot is exactly "B". The
    ''' returned module shape is what cable routines such as DrawFCLine take as their module end.
    ''' </summary>
    Function add_shelf_module(ByVal myshape As Visio.Shape, ByVal ShelfType As String, ByVal ModuleSlot As String) As Visio.Shape
        Dim ShapeConnectionPointBegin As String = "Connections.ModuleABegin"
        Dim ShapeConnectionPointEnd As String = "Connections.ModuleAEnd"
        Dim moduleShape As Visio.Shape
        Dim moduleType As String = "ESH2 Module A"
        Select Case ShelfType
            Case "DS14 mk2 FC" : moduleType = "ESH2 Module A"
            Case "DS14 mk4 FC" : moduleType = "ESH4 Module A"
            Case "DS14 mk2 AT" : moduleType = "AT-FCX Module A"
            Case "DS4243 SAS" : moduleType = "DS4243 controller"
            Case "DS4243 SATA" : moduleType = "DS4243 controller"
        End Select
        moduleShape = VisioEngine.currentPageObj.Drop(VisioEngine.disks_Stencil.Masters.Item(moduleType), 0, 0)
        If ModuleSlot = "B" Then
            ShapeConnectionPointBegin = "Connections.ModuleBBegin"
            ShapeConnectionPointEnd = "Connections.ModuleBEnd"
        End If
        Dim FromCell As Visio.Cell = moduleShape.CellsU("BeginX")
        Dim ToCell As Visio.Cell = myshape.CellsU(ShapeConnectionPointBegin)
        FromCell.GlueTo(ToCell)
        FromCell = moduleShape.CellsU("EndX")
        ToCell = myshape.CellsU(ShapeConnectionPointEnd)
        FromCell.GlueTo(ToCell)

        add_shelf_module = moduleShape
    End Function

    'Global variables x_scale and page_scale determine how big one inch is on the page.
    'They're not meant to be different from each other but it's easier for the users to think of
    'page_scale as the number of x inches that is equal to 1 foot on paper, but the actual spacing
    'is based on x_scale. If we use one number, then the page is never exactly in the center of paper
    'because numbers don't divide properly. For example I used to have both set to 1 but then an inch was
    '(8/12=) about 0.667inches in reality and x and y differed. There'd be empty space on one side of the
    'slide but the other side crashes into the text at the bottom.
    '
    'Setting the x_scale to be one forth, one half, one, or two times the page_scale gives us the
    'advantage of keeping the numbers nice and not worrying when something doesn't line up. Also
    'note that x_scale is twice y_scale because the cabinets' ratio is 1:2, width:length

    ' A lookup table is hardcoded for the following values:
    ' X_Scale, Y_Scale, Page_Scale 
    ' 1/2" = 1', 1/4", 6
    '  3/4" = 1', 3/8", 4
    '    1" = 1', 1/2", 3
    '    2" = 1', 1", 1.5
    '    4" = 1', 2", 0.75
    Sub SetScale(ByVal scale As Double)
        ' Only 1, 0.75 and 0.5 are handled. Any other scale leaves the page sheet, the y bounds
        ' and every layout global as the previous call set them.
        Select Case scale
            Case 1
                'set the page scale to 1:1
                VisioEngine.currentPageObj.PageSheet.CellsSRC(1, 10, 1).FormulaU = "8 ft 6 in"
                VisioEngine.currentPageObj.PageSheet.CellsSRC(1, 10, 0).FormulaU = "11 ft"
                VisioEngine.currentPageObj.PageSheet.CellsSRC(1, 10, 4).FormulaU = "1 in"
                VisioEngine.currentPageObj.PageSheet.CellsSRC(1, 10, 5).FormulaU = "1 ft"
                y_upper = 96
                y_lower = 9

                shelfrow1_y = 46
                shelfrow2_y = 55
                head_y = 46 + 2
                start_x = 18
                start_y = shelfrow1_y
                colspace = 29
                ' Loop tables sit 36.75 plus 1 beyond each shelf row: 46 - 36.75 + 1 = 10.25 and
                ' 55 + 36.75 + 1 = 92.75.
                looptable_row1_y = shelfrow1_y - 36.75 + 1
                looptable_row2_y = shelfrow2_y + 36.75 + 1
                max_columns = 4
                ' The \ operator is integer division, so 29 \ 2 = 14. That makes head1_x 32,
                ' head2_x 18 + 58 + 14 = 90, and head1_middle_x 32 + 58 \ 2 = 61.
                head1_x = start_x + (colspace \ 2)
                head2_x = start_x + (colspace * 2) + (colspace \ 2)
                head1_middle_x = head1_x + (head2_x - head1_x) \ 2
            Case 0.75
                VisioEngine.currentPageObj.PageSheet.CellsSRC(1, 10, 1).FormulaU = "11 ft 4 in"
                VisioEngine.currentPageObj.PageSheet.CellsSRC(1, 10, 0).FormulaU = "14 ft 8 in"
                VisioEngine.currentPageObj.PageSheet.CellsSRC(1, 10, 4).FormulaU = "0.75 in"
                VisioEngine.currentPageObj.PageSheet.CellsSRC(1, 10, 5).FormulaU = "1 ft"
                y_upper = 144
                y_lower = 13.5

                shelfrow1_y = 53
                shelfrow2_y = 81
                ' head_y computes to 53 + 36.75 - 0.69 = 89.06. head1_x is 20 + 26 + 10 = 56,
                ' head2_x is 20 + 104 - 10 = 114, and head1_middle_x is 56 + 58 \ 2 = 85.
                head_y = shelfrow1_y + 36.75 - (1.38 / 2)
                start_x = 20
                start_y = shelfrow1_y
                colspace = 26
                looptable_row1_y = shelfrow1_y - 36.75
                ' The row 2 loop table sits 4 inches further out than at scale 1: 81 + 36.75 + 4 =
                ' 121.75. Row 1's loop table is at 53 - 36.75 = 16.25.
                looptable_row2_y = shelfrow2_y + 36.75 + 4
                max_columns = 6
                head1_x = start_x + colspace + (5 * 2)
                head2_x = start_x + (colspace * 4) - (5 * 2)
                head1_middle_x = head1_x + (head2_x - head1_x) \ 2
            Case 0.5
                ' This case writes the same four page-sheet values as the 0.75 case. It differs
                ' only in the layout globals set below.
                VisioEngine.currentPageObj.PageSheet.CellsSRC(1, 10, 1).FormulaU = "11 ft 4 in" 'x scale is 12 beacuse of the 1:2 ratio of the cabinets
                VisioEngine.currentPageObj.PageSheet.CellsSRC(1, 10, 0).FormulaU = "14 ft 8 in" 'x scale is 12 beacuse of the 1:2 ratio of the cabinets
                VisioEngine.currentPageObj.PageSheet.CellsSRC(1, 10, 4).FormulaU = "0.75 in"
                VisioEngine.currentPageObj.PageSheet.CellsSRC(1, 10, 5).FormulaU = "1 ft"
                y_upper = 144
                y_lower = 13.5

                shelfrow1_y = 90
                shelfrow2_y = 117
                head_y = 120
                start_x = 20
                start_y = shelfrow1_y
                colspace = 26
                looptable_row1_y = shelfrow1_y - 36.75 - 45
                ' Loop tables sit much further from the shelves here: 90 - 36.75 - 45 = 8.25 and
                ' 117 + 36.75 + 30 = 183.75.
                looptable_row2_y = shelfrow2_y + 36.75 + 30
                max_columns = 6
                head1_x = start_x + colspace + (5 * 2)
                ' head2_x comes to 20 + 104 - 22.5 + 4 = 105.5, about 8.5 inches left of its value
                ' at scale 0.75, while head1_x stays at 56.
                head2_x = start_x + (colspace * 4) - (11.25 * 2) + (2 * 2)
                head1_middle_x = head1_x + (head2_x - head1_x) \ 2
        End Select
    End Sub

End Module
