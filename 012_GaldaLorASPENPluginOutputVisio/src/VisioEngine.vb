Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Visio
Imports GaldaLor.ASPEN.CalreRix.SDS_Globals
Imports GaldaLor.ASPEN.CalreRix.ASPEN_Util
Imports GaldaLor.ASPEN.CalreRix

Public Module VisioEngine
    ''' <summary>
    ''' Evaluated once when the module is first used; the path ends in a backslash, so stencil file
    ''' names are appended straight onto it.
    ''' </summary>
    Private VisioStencilDir As String = GetPluginDirectory() & "\VisioStencils\"
    'Handles to Visio and key Visio components
    Friend vizApp As Visio.Application 'Main Visio object
    Friend vizPages As Visio.Pages
    Friend vizFrontPage As Visio.Page
    Friend vizRearPage As Visio.Page

    'Handles to Visio stencils
    Friend docsObj As Visio.Documents
    ''' <summary>
    ''' The drawing document created from the rack template in StartVisio; SaveVisio saves this
    ''' document, whichever page the views drew on.
    ''' </summary>
    Friend docObj As Visio.Document
    Friend pagesObj As Visio.Pages
    Friend disks_Stencil As Visio.Document
    Friend cab_Stencil As Visio.Document
    Friend ess_Stencil As Visio.Document
    Friend fas_Stencil As Visio.Document
    Friend iocard_Stencil As Visio.Document
    Friend basic_Stencil As Visio.Document
    Friend brocade_Stencil As Visio.Document
    Friend vSeries_Stencil As Visio.Document
    Friend VizOptions As VisioOutputOptions

    ''' <summary>
    ''' The page that make_chassis_rear, make_head_rear and make_head_rear_container drop onto, so a
    ''' caller must set it before using them.
    ''' </summary>
    Public currentPageObj As Visio.Page
    ''' <summary>
    ''' Set only on the dialog path in RunVisioOutput; the basic path leaves it as it was, either
    ''' Nothing or the selection from an earlier dialog run.
    ''' </summary>
    Public drStorageSystem() As FilerDataSet.StorageSystemRow

    'Visio Color Constants
    Public Const color_light_yellow As String = "RGB(255,255,170)"
    Public Const color_tan As String = "RGB(255,204,153)"
    Public Const color_lightblue As String = "RGB(108,108,255)"
    Public Const color_blue2 As String = "RGB(18,18,255)"
    Public Const color_lightgreen As String = "RGB(51,153,102)"
    Public Const color_hotpink As String = "RGB(255,153,204)"
    Public Const color_yellow As String = "5"
    Public Const color_lightgreen2 As String = "RGB(204,255,204)"
    Public Const color_orange As String = "RGB(255,153,0)"
    Public Const color_grey As String = "14"
    Public Const color_white As String = "1"
    Public Const color_black As String = "0"

    'Cabinet Layout Constants
    Public Const lun_margin_top As Double = 0.5 'top margin for lun stencil
    Public Const lun_margin_bottom As Double = 0.4 'bottom margin for lun stencil
    Public Const lun_margin_left As Double = 0.0 '0 margin for lun stencil
    Public Const lun_margin_right As Double = 0.0
    Public Const lun_h As Double = 2.8 'total height for lun stencil
    Public Const volume_columns As Long = 3 'number of host-LUN mapping columns to add when needed
    Public Const vol_spacing As Double = 1 'space between host-LUN mapping columns
    Public Const text_h As Double = 2 'single line of text
    Public Const vol_w As Double = 72 'total width for column
    Public Const max_y As Double = 192 'maximum height of front view cabinets
    Public Const min_y As Double = 20  'minimum height for front view cabinets
    Public Const fmc_startx As Double = 6 'move y down to account for FMC's near the top of cabinet
    Public Const fmc_starty As Double = 12.5 'move x to account for FMC's near the left of cabinet

    ''' <summary>
    ''' Runs the whole export in order: start Visio and open the stencils, draw the chosen views,
    ''' save once, then log a metric. Every view draws into the same Visio instance and document, so
    ''' StartVisio must come first and SaveVisio last.
    ''' </summary>
    Public Sub RunVisioOutput(ByVal proj As SDSProject)
        Dim DSInfo As FilerDataSet = proj.FilerDS
        Dim FrontView As Visio_FrontView_V2
        Dim drProject As FilerDataSet.ProjectRow

        Dim sw As New Stopwatch
        ' This read and the view constructor sit outside any Try, so a data set with no project
        ' row throws straight to the caller instead of reaching HandleEx.
        drProject = CType(DSInfo.Project.Rows(0), FilerDataSet.ProjectRow)
        FrontView = New Visio_FrontView_V2(proj)

        ' Without the advanced feature, only the front view is drawn and no options dialog is
        ' shown.
        If Not Feature_Advanced Then
            'Basic Version (just run the Front View function withOUT displaying dialog)
            Try
                sw.Start()
                Call StartVisio()
                Call FrontView.DoFrontView()
                Call SaveVisio(drProject.CompanyName, drProject.ProjectName)
                sw.Stop()
                ' The elapsed time is shown in seconds as a fraction, so 2500 ms is shown as 2.5.
                MsgBox("Visio Completed in: " & sw.ElapsedMilliseconds / 1000)

                SDSMetricsLog.logSDSMetrics(SDSMetricsLog.SDSOutputType.VisioBasicOutput, drProject.CompanyName, drProject.ProjectName)

            Catch ex As MissingMethodException
                ' Caught apart from other errors so that a method missing from the host at run
                ' time gets an upgrade message instead of the generic handler.
                MsgBox("Some of the functions in SDS have to be disabled " + _
                "since your GaldaLor Synergy is out of date. " + _
                "To fully utilize all of the SDS functions, you need upgrade your GaldaLor Synergy to 2.2.0.4 or above.")
            Catch ex As Exception
                HandleEx(ex, True)
            End Try
        Else
            'Premium Version (add full functionality of Visio plug-in here)

            VizOptions = New VisioOutputOptions(DSInfo)
            ' If the dialog is cancelled, Visio is never started and nothing is saved or logged.
            If VizOptions.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Try
                    sw.Start()
                    Call StartVisio()
                    ' Copied into the module field before any view runs, so every view in this run
                    ' sees the dialog's storage system selection.
                    drStorageSystem = VizOptions.drStorageSystem
                    'Run AFTER all options have been chosen
                    If VizOptions.CB_CabinetView.Checked Then Call FrontView.DoFrontView()
                    ' The two rear views are drawn together, the general rear view first and then
                    ' the one with the _FMC suffix, both from the same data set.
                    If VizOptions.CB_RearView1.Checked Then
                        Call Visio_RearView_V2.DoRearView(DSInfo)
                        Call Visio_RearView_FMC.DoRearView_FMC(DSInfo)
                    End If
                    If VizOptions.CB_LogicalStorageView.Checked Then Call Visio_LogicalView.DoLogicalView(DSInfo)

                    ' Saving runs even when no view box was checked, so the saved document may
                    ' hold only what the template provides.
                    Call SaveVisio(drProject.CompanyName, drProject.ProjectName)
                    sw.Stop()
                    MsgBox("Visio Completed in: " & sw.ElapsedMilliseconds / 1000)

                    SDSMetricsLog.logSDSMetrics(SDSMetricsLog.SDSOutputType.VisioOutput, drProject.CompanyName, drProject.ProjectName)

                Catch ex As MissingMethodException
                    MsgBox("Some of the functions in SDS have to be disabled " + _
                    "since your GaldaLor Synergy is out of date. " + _
                    "To fully utilize all of the SDS functions, you need upgrade your GaldaLor Synergy to 2.2.0.4 or above.")
                Catch ex As Exception
                    HandleEx(ex, True)
                End Try
            End If
        End If
    End Sub
    ''' <summary>
    ''' Each failing step is rethrown as a plain Exception with a short prefix, so RunVisioOutput's
    ''' generic catch reports it through HandleEx, and the original exception type is lost.
    ''' </summary>
    Friend Sub StartVisio()

        Try
            ' CreateObject starts Visio through COM automation; the handle is kept in the module
            ' for every later drawing call.
            vizApp = CType(CreateObject("visio.application"), Visio.Application)
        Catch ex As Exception
            Throw New Exception("Cannot start Visio." & vbLf & ex.Message)
        End Try

        docsObj = vizApp.Documents

        'Add default Visio Template. If this fails, then try to open a registered default template
        Try
            ' A new document is created from the rack template; its pages are where the views
            ' draw.
            docObj = docsObj.Add(VisioStencilDir & "\Rack_U.vst")
        Catch ex As Exception
            Throw New Exception("Cannot find default Visio template." & vbLf & ex.Message)
        End Try

        'Add stencils
        Try
            ' The stencils are opened after the document so that the template document stays the
            ' one being drawn on.
            Call open_stencils()
        Catch ex As Exception
            Throw New Exception("Cannot open Visio Stencils." & vbLf & ex.Message)
        End Try
        ' Read from the active document, which at this point is the one just created from the
        ' template.
        pagesObj = vizApp.ActiveDocument.Pages

    End Sub
    ''' <summary>
    ''' Builds the target path from the customer and project names, creates the folder if needed,
    ''' saves the drawing, then opens the folder in Windows Explorer.
    ''' </summary>
    Friend Sub SaveVisio(ByVal customerName As String, ByVal projectName As String)
        'save visio doc to project directory under ..\Visio\*.vsd
        Dim visioDir As String = GenerateSaveDirStandAlone(customerName, projectName) & "Visio\"
        ' Only the file name parts are trimmed; for customer " ABC " and project "Q1" the file is
        ' "<project dir>Visio\ABC_Q1.vsd".
        Dim VisionFile As String = visioDir & Trim(customerName) & "_" & Trim(projectName) & ".vsd"
        'note that if visio doesn't allow existing directories, must create before saving
        If Not System.IO.Directory.Exists(visioDir) Then
            System.IO.Directory.CreateDirectory(visioDir)
        End If
        ' Any SaveAs failure is rethrown with its cause, so Explorer does not open and the run is
        ' not timed or logged.
        Try
            docObj.SaveAs(VisionFile)
        Catch fileexist As Exception
            Throw New Exception("Cannot save Visio file " & VisionFile & "." & vbLf & fileexist.Message, fileexist)
        End Try

        ' This only drops the module's handle; Quit is not called, so the Visio instance is not
        ' closed here, and later drawing calls need StartVisio again.
        vizApp = Nothing

        'Open Windows Explorer to result directory
        Try
            System.Diagnostics.Process.Start("explorer.exe", visioDir) 'opens the directory in windows explorer
        Catch noExplorer As System.ComponentModel.Win32Exception
            ' No explorer.exe here (Mono on Linux): the drawing is saved, the folder is not shown.
        End Try
    End Sub
    ''' <summary>
    ''' Looks for the page dimension row whose PageScale equals Scale and writes that row's values
    ''' into the page sheet, along with 0.2 inch print margins on all four sides.
    ''' </summary>
    Public Sub SetPageSize(ByRef myPage As Visio.Page, ByVal US_Version As Boolean, ByVal Scale As String)
        Dim i As Long
        Dim PageDimensionsDT As New VisioDBDataSet.PageDimensionsDataTable
        'could add page scale cells as well
        If myPage Is Nothing Then Exit Sub
        i = 0
        ' If more than one row matches, each is applied in turn, so the last matching row's values
        ' remain.
        For Each DR As VisioDBDataSet.PageDimensionsRow In PageDimensionsDT
            i += 1
            If DR.PageScale = Scale Then
                Try
                    ' An error on one row goes to HandleEx, and the loop then moves on to the next
                    ' row.
                    myPage.PageSheet.CellsSRC(Visio.VisSectionIndices.visSectionObject, Visio.VisRowIndices.visRowPrintProperties, Visio.VisCellIndices.visPrintPropertiesLeftMargin).FormulaU = "0.2 in"
                    myPage.PageSheet.CellsSRC(Visio.VisSectionIndices.visSectionObject, Visio.VisRowIndices.visRowPrintProperties, Visio.VisCellIndices.visPrintPropertiesRightMargin).FormulaU = "0.2 in"
                    myPage.PageSheet.CellsSRC(Visio.VisSectionIndices.visSectionObject, Visio.VisRowIndices.visRowPrintProperties, Visio.VisCellIndices.visPrintPropertiesTopMargin).FormulaU = "0.2 in"
                    myPage.PageSheet.CellsSRC(Visio.VisSectionIndices.visSectionObject, Visio.VisRowIndices.visRowPrintProperties, Visio.VisCellIndices.visPrintPropertiesBottomMargin).FormulaU = "0.2 in"
                    myPage.PageSheet.CellsSRC(Visio.VisSectionIndices.visSectionObject, Visio.VisRowIndices.visRowPage, Visio.VisCellIndices.visPageDrawingScale).FormulaU = DR.DrawingScale
                    myPage.PageSheet.CellsSRC(Visio.VisSectionIndices.visSectionObject, Visio.VisRowIndices.visRowPage, Visio.VisCellIndices.visPageHeight).FormulaU = DR.PageHeight
                    myPage.PageSheet.CellsSRC(Visio.VisSectionIndices.visSectionObject, Visio.VisRowIndices.visRowPage, Visio.VisCellIndices.visPageWidth).FormulaU = DR.PageWidth
                    myPage.PageSheet.CellsSRC(Visio.VisSectionIndices.visSectionObject, Visio.VisRowIndices.visRowPage, Visio.VisCellIndices.visPageScale).FormulaU = DR.PageScale
                    ' The draw size type is set last, after the explicit width and height have
                    ' been written.
                    myPage.PageSheet.CellsSRC(Visio.VisSectionIndices.visSectionObject, Visio.VisRowIndices.visRowPage, Visio.VisCellIndices.visPageDrawSizeType).FormulaU = "2"
                Catch ex As Exception
                    HandleEx(ex, True)
                End Try
            End If
        Next
    End Sub
    ''' <summary>
    ''' Drops the title border master at fixed page coordinates and fills its first three custom
    ''' property rows with the project name, the title and the text 1, in that order. The master
    ''' must therefore have at least three property rows.
    ''' </summary>
    Public Function make_border(ByVal obj As Visio.Page, ByVal project As String, ByVal title As String) As Visio.Shape
        'Try make the border
        Dim cellindex As Long
        Dim retString As String
        make_border = obj.Drop(ess_Stencil.Masters.ItemU("Small Title Border"), 62.4, 50.4)

        ' The undo scope groups the three property writes into one undo step in Visio.
        Dim undoID As Long = vizApp.BeginUndoScope("Custom Properties")
        cellindex = 0
        ' The values are wrapped in double quotes so Visio stores them as text rather than
        ' evaluating them as a formula.
        retString = """" & project & """"
        make_border.CellsSRC(VisSectionIndices.visSectionProp, CShort(cellindex), VisCellIndices.visCustPropsValue).FormulaU = retString
        cellindex = 1
        make_border.CellsSRC(VisSectionIndices.visSectionProp, CShort(cellindex), VisCellIndices.visCustPropsValue).FormulaU = """" & title & """"
        cellindex = 2
        make_border.CellsSRC(VisSectionIndices.visSectionProp, CShort(cellindex), VisCellIndices.visCustPropsValue).FormulaU = """1"""
        vizApp.EndUndoScope(undoID, True)

    End Function

    ''' <summary>
    ''' Chooses the front-view controller master from the model string and drops it through the
    ''' given shape at 0,0.
    ''' </summary>
    Public Function make_head(ByVal obj As Object, ByVal model As String) As Visio.Shape
        'Try make controller head

        Dim myShape As Visio.Shape = CType(obj, Visio.Shape)
        ' Used only by the default branch, which has no Nothing check before dropping, so a
        ' missing master there surfaces as Visio's own error.
        Dim headType As String = model & " front"
        Dim stencilName As String

        'Note that it is not easy to do reflection with if statements.
        'So, many calls to drop an object are going to look different
        If model Like "FAS31[0-9]0" Then
            ' Models matching the first pattern use a master whose name is exactly the model.
            stencilName = model
            If fas_Stencil.Masters.ItemU(stencilName) Is Nothing Then
                Throw New Exception("Cannot find stencil for controller model: " & model)
            End If
            make_head = myShape.Drop(fas_Stencil.Masters.ItemU(stencilName), 0, 0)

        ElseIf model Like "V*" Then
            'the new V-Series 4.0 stencil is different from the 3.0 stencils, so they need a name change.
            'These are just aliases for now that may be changed later
            If model = "V3040" Then
                ' Two model names are mapped onto others before the lookup; model is ByVal, so the
                ' caller's string is unchanged, but an error message shows the mapped name.
                model = "V3020"
            ElseIf model = "V3160" Then
                model = "V3140"
            End If

            ' Example: "V3160" becomes "V3140", which matches this pattern and uses master
            ' "V3140"; "V3040" becomes "V3020", which does not match and uses "V3020 Controller".
            If model Like "V31[0-9]0" Then
                stencilName = model
            Else
                stencilName = model & " Controller"
            End If

            If vSeries_Stencil.Masters.ItemU(stencilName) Is Nothing Then
                Throw New Exception("Cannot find stencil for controller model: " & model)
            End If
            ' Only the two checked branches throw a clear "cannot find stencil" message before the
            ' drop.
            make_head = myShape.Drop(vSeries_Stencil.Masters.ItemU(stencilName), 0, 0)
        Else
            'default behavior (for all other models)
            make_head = myShape.Drop(fas_Stencil.Masters.ItemU(headType), 0, 0)

        End If
    End Function

    ''' <summary>
    ''' Picks a shelf master from the disk and shelf model, drops it, writes the shelf id and the
    ''' disk model into its shape data, then labels it.
    ''' </summary>
    Public Function make_shelf(ByVal obj As Object, ByVal DiskModel As String, ByVal ShelfModel As String, ByVal shelfid As Integer) As Visio.Shape
        'make disk shelf (DS14-mk2_FC shelf)
        Dim shelf_type As String = "DS14 mk2 FC"
        Dim disk_type As String = vbNullString
        Dim cellindex As Integer
        Dim shape As Visio.Shape
        Dim myShape As Visio.Shape = CType(obj, Visio.Shape)

        ' A disk model that starts with a digit and contains "A " later on, such as "750GB A
        ' SATA", selects the AT master ahead of the shelf-model tests in the same If chain.
        If DiskModel Like "[0-9]*A *" Then
            shelf_type = "DS14 mk2 AT"
        ElseIf ShelfModel = "DS14 mk4 FC" Then
            shelf_type = "DS14 mk4 FC"
        ElseIf ShelfModel = "DS14 mk2 FC" Then
            shelf_type = "DS14 mk2 FC"
        End If

        ' This second If runs after the first chain and overrides it, so both shelf models it
        ' tests always share one master, whatever the disk model.
        If ShelfModel = "DS4243 SAS" Then
            shelf_type = "DS4243"
        ElseIf ShelfModel = "DS4243 SATA" Then
            shelf_type = "DS4243"
        End If
        ' Dropped through the given shape at fixed coordinates 60,48.
        shape = myShape.Drop(disks_Stencil.Masters.ItemU("" & shelf_type & ""), 60, 48)

        'Add shelf stencil to page sheet (sdsShelfID, DriveSize)
        Dim undoID As Long = vizApp.BeginUndoScope("Custom Properties")

        'the cell with index 41 corresponds with the second cell in the shelf
        cellindex = 41
        ' The shelf id is written without quotes, so it is stored as a number formula, such as 7.
        shape.Cells("Prop.ShelfID.Value").FormulaU = "" & shelfid & ""
        'the cell with index 40 corresponds with the first cell in the shelf
        cellindex = 40
        ' The disk model goes into property row 40 as quoted text.
        shape.CellsSRC(VisSectionIndices.visSectionProp, CShort(cellindex), VisCellIndices.visCustPropsValue).FormulaU = """" & DiskModel & """" ' put the model in

        vizApp.EndUndoScope(undoID, True)

        ' The label is chosen from the raw ShelfModel, not from shelf_type, so an AT shelf picked
        ' only because of the disk model keeps a label position based on its shelf model.
        label_shelf(shape, ShelfModel)
        make_shelf = shape

    End Function
    ''' <summary>
    ''' Drops the empty rear chassis master named "&lt;model&gt; rear empty" on currentPageObj at x,
    ''' y, taking the stencil from the name's prefix.
    ''' </summary>
    Public Function make_chassis_rear(ByVal x As Double, ByVal y As Double, ByVal model As String) As Visio.Shape
        'Uses STENCIL shape for rear of chassis object.
        Dim myShape As Visio.Shape = Nothing
        Dim stencilname As String = model & " rear empty"

        If stencilname.StartsWith("FAS") Then
            myShape = currentPageObj.Drop(fas_Stencil.Masters.Item(stencilname), x, y)
        ElseIf stencilname.StartsWith("V") Then
            myShape = currentPageObj.Drop(vSeries_Stencil.Masters.Item(stencilname), x, y)
        Else
            ' For an unknown prefix the error is reported without ending the run, and Nothing is
            ' returned, so callers must allow for a missing chassis.
            HandleEx("There is no chassis stencil found for " & model, False)
        End If

        ' The returned shape is the drop result, or Nothing when no stencil matched.
        make_chassis_rear = myShape
    End Function

    Public Function make_head_rear_container(ByVal ChassisShape As Visio.Shape, ByVal Model As String, ByVal Partner As Boolean) As Visio.Shape
        'Uses STENCIL for selected container object.
        Dim containerName As String = Model & " Controller"

        'This code may be expanded for other FAS models
        If Model Like "FAS270" Then
            ' One model uses a "Module A" container master instead of the usual "<model>
            ' Controller" name.
            containerName = Model & " Module A"
        End If
        Dim myShape As Visio.Shape
        ' Dropped at 0,0, because the glue steps below move the shape onto the chassis anyway.
        If Model Like "V*" Then
            myShape = currentPageObj.Drop(vSeries_Stencil.Masters.Item(containerName), 0, 0)
        Else
            myShape = currentPageObj.Drop(fas_Stencil.Masters.Item(containerName), 0, 0)
        End If

        'Connect to chassis
        Dim ConnectionStartCell As String = "Connections.Module" & IIf(Partner, "B", "A") & "Begin"
        ' Partner selects the B module slot, for example "Connections.ModuleBBegin" and
        ' "Connections.ModuleBEnd"; otherwise the A pair is used. The chassis master must have
        ' both named connection rows.
        Dim ConnectionEndCell As String = "Connections.Module" & IIf(Partner, "B", "A") & "End"

        'Connect the beginX of the controller to the chassis controller with the CORRECT index
        Dim ShapeCell As Visio.Cell = myShape.CellsU("BeginX")
        ' Gluing both ends of the one-dimensional shape to the chassis points sets its position
        ' and length, so it follows the chassis when that moves.
        Dim ChassisCell As Visio.Cell = ChassisShape.CellsU(ConnectionStartCell)
        ShapeCell.GlueTo(ChassisCell)
        ShapeCell = myShape.CellsU("EndX")
        ChassisCell = ChassisShape.CellsU(ConnectionEndCell)
        ShapeCell.GlueTo(ChassisCell)

        make_head_rear_container = myShape

    End Function

    ''' <summary>
    ''' Drops the rear-view controller master on currentPageObj at x, y, after mapping the same two
    ''' model aliases as make_head.
    ''' </summary>
    Public Function make_head_rear(ByVal x As Double, ByVal y As Double, ByVal model As String) As Visio.Shape
        'make 2050 head
        If model = "V3040" Then
            ' Example: "V3160" becomes "V3140" and gets master "V3140 DC rear", while "V3040"
            ' becomes "V3020" and gets "V3020 rear".
            model = "V3020"
        ElseIf model = "V3160" Then
            model = "V3140"
        End If

        Dim headname As String
        ' Only models matching the V31x0 pattern get a different master name; every other model
        ' ends up with "<model> rear".
        If (model Like "FAS20[0-9]0") Or (model Like "FAS2[57]0") Then
            headname = model & " rear"
        ElseIf model Like "V31[0-9]0" Then
            headname = model & " DC rear"
        Else
            headname = model & " rear"
        End If

        Dim myShape As Visio.Shape
        If model Like "V*" Then
            myShape = currentPageObj.Drop(vSeries_Stencil.Masters.ItemU(headname), x, y)
        Else
            myShape = currentPageObj.Drop(fas_Stencil.Masters.ItemU(headname), x, y)
        End If
        make_head_rear = myShape
    End Function

    ''' <summary>
    ''' Places the text block of a rear controller shape beside it, shows the text, stores the
    ''' hostname in shape data, then builds the label from a fixed prefix and that data field.
    ''' </summary>
    Public Sub label_head_rear(ByVal head_shape As Visio.Shape, ByVal hostname As String, Optional ByVal LabelSide As String = "Right")
        'label the shape with the hostname
        Dim TextPosition As String
        ' The test is case-sensitive, so any value other than exactly "Right" puts the label on
        ' the left.
        If LabelSide = "Right" Then
            TextPosition = "Width*0.95"
        Else
            TextPosition = "Width*-0.95"
        End If
        ' Control row 0 drives the text position, so the master must have at least one control
        ' row.
        head_shape.CellsSRC(VisSectionIndices.visSectionControls, 0, VisCellIndices.visCtlY).FormulaU = "Height*3600"
        head_shape.CellsSRC(VisSectionIndices.visSectionControls, 0, VisCellIndices.visCtlX).FormulaU = TextPosition
        head_shape.CellsSRC(VisSectionIndices.visSectionObject, VisRowIndices.visRowMisc, VisCellIndices.visHideText).FormulaU = "FALSE"
        head_shape.CellsSRC(VisSectionIndices.visSectionCharacter, 0, VisCellIndices.visCharacterColor).FormulaU = "0"
        head_shape.CellsSRC(VisSectionIndices.visSectionParagraph, 0, VisCellIndices.visHorzAlign).FormulaU = "0"

        ' The hostname is written into shape data before the label calls, so the data field used
        ' by the label already holds it.
        head_shape.Cells("Prop.NetworkName.Value").FormulaU = """" & hostname & """"

        ' The prefix is written first and the data field second; the two calls pass different
        ' flags.
        label_str(head_shape, "Hostname: ", False)
        label_prop(head_shape, "Prop.NetworkName", True)

        'add hostname as Shape Data
    End Sub

    ''' <summary>
    ''' Glues the shape's begin and end points to a pair of connection points on the cabinet, so the
    ''' slot number maps directly to connection point rows.
    ''' </summary>
    Public Sub move_shape_to_cabinet(ByVal myshape As Visio.Shape, ByVal cab As Visio.Shape, ByVal slot As Integer)
        ' move a shape (e.g., controller or shelf) to inside a cabinet. Second inputed parameter is the cabinet, and third is the slot number
        Dim old_cellbeginx As Visio.Cell
        Dim old_cellendx As Visio.Cell
        Dim myshapeBSlot As Long
        Dim myshapeESlot As Long
        Dim undoID As Long
        Dim cabBeginSlot As Long


        ' One undo scope covers both glue steps, so Visio undoes the move as one step.
        undoID = vizApp.BeginUndoScope("Move Object")
        cabBeginSlot = 0

        '2/19/2013: modification due to cabinet view issue (customer change)
        If ASPEN_Settings.Item("OptionCabinetStartOffset") = 1 Then
            ' With the start-offset setting on, every slot moves two connection point rows down.
            cabBeginSlot = -2 'Offset the first 2 items -- start with slot 1
        End If

        ' Each slot uses two consecutive rows: slot 3 uses rows 10 and 11, or 8 and 9 with the
        ' offset. The cabinet master needs at least slot*2+6 connection point rows for the highest
        ' slot used.
        myshapeBSlot = slot * 2 + 4 + cabBeginSlot
        myshapeESlot = slot * 2 + 5 + cabBeginSlot

        ' The begin point is glued first and then the end point, so the shape spans the slot's two
        ' points.
        old_cellbeginx = myshape.CellsU("BeginX")
        old_cellbeginx.GlueTo(cab.CellsSRC(VisSectionIndices.visSectionConnectionPts, CShort(myshapeBSlot), VisCellIndices.visX))

        old_cellendx = myshape.CellsU("EndX")
        old_cellendx.GlueTo(cab.CellsSRC(VisSectionIndices.visSectionConnectionPts, CShort(myshapeESlot), VisCellIndices.visX))
        vizApp.EndUndoScope(undoID, True)
    End Sub

    ''' <summary>
    ''' Opens every stencil used by the drop functions into the running Visio instance with the same
    ''' open flags. It must run after vizApp is set, and any file that fails to open throws, which
    ''' stops StartVisio.
    ''' </summary>
    Public Sub open_stencils()
        'bundle all stencils in one file as the startup ones.
        Dim startupStencils As Short = 6 'msvStencilOpenRO def=2 + Don't show
        disks_Stencil = vizApp.Documents.OpenEx(VisioStencilDir & "GaldaLor-Disk-Shelves.vss", startupStencils)
        cab_Stencil = vizApp.Documents.OpenEx(VisioStencilDir & "GaldaLor-Cabinets.vss", startupStencils)
        ess_Stencil = vizApp.Documents.OpenEx(VisioStencilDir & "GaldaLor-Essentials.vss", startupStencils)
        fas_Stencil = vizApp.Documents.OpenEx(VisioStencilDir & "GaldaLor-FAS-series.vss", startupStencils)
        vSeries_Stencil = vizApp.Documents.OpenEx(VisioStencilDir & "GaldaLor-V-series.vss", startupStencils)
        iocard_Stencil = vizApp.Documents.OpenEx(VisioStencilDir & "GaldaLor-IO-cards.vss", startupStencils)
        ' This stencil is opened by bare file name, so Visio looks it up by name instead of in the
        ' plugin stencil folder.
        basic_Stencil = vizApp.Documents.OpenEx("Basic_U.vss", startupStencils)
        brocade_Stencil = vizApp.Documents.OpenEx(VisioStencilDir & "Brocade-SAN.vss", startupStencils)
    End Sub
    ''' <summary>
    ''' Sets the position, visibility, color and size of the shelf shape's text, then builds its
    ''' label from the disk data field and, in advanced mode, the shelf id field.
    ''' </summary>
    Public Sub label_shelf(ByVal shelf_shape As Visio.Shape, ByVal shelfmodel As String)
        'Format shelf label parameters
        'the positioning of the text is changed to being top-aligned for the label

        If (shelfmodel.Contains("DS4243") = False) Then
            ' The vertical text offset depends on the shelf family and, for the one family tested
            ' here, on whether the advanced feature is on.
            shelf_shape.CellsSRC(VisSectionIndices.visSectionControls, 0, VisCellIndices.visCtlY).FormulaU = "Height*2400"
        Else
            If Feature_Advanced Then
                shelf_shape.CellsSRC(VisSectionIndices.visSectionControls, 0, VisCellIndices.visCtlY).FormulaU = "Height*5600"
            Else
                shelf_shape.CellsSRC(VisSectionIndices.visSectionControls, 0, VisCellIndices.visCtlY).FormulaU = "Height*4300"
            End If
        End If

        ' Contains is a case-sensitive substring test, so a shelf model that ends in "SATA" also
        ' contains "AT" and gets the 0.48 offset.
        If (shelfmodel.Contains("AT") = True) Then
            shelf_shape.CellsSRC(VisSectionIndices.visSectionControls, 0, VisCellIndices.visCtlX).FormulaU = "Width*0.48"
        Else
            shelf_shape.CellsSRC(VisSectionIndices.visSectionControls, 0, VisCellIndices.visCtlX).FormulaU = "Width*0.5"
        End If

        ' The text is made visible and its color and size are set before the label text is
        ' written.
        shelf_shape.CellsSRC(VisSectionIndices.visSectionObject, VisRowIndices.visRowMisc, VisCellIndices.visHideText).FormulaU = "FALSE"
        shelf_shape.CellsSRC(VisSectionIndices.visSectionCharacter, 0, VisCellIndices.visCharacterColor).FormulaU = "1"

        If (shelfmodel.Contains("DS4243") = True) Then
            shelf_shape.CellsSRC(VisSectionIndices.visSectionCharacter, 0, VisCellIndices.visCharacterSize).FormulaU = "8 pt"
        End If

        ' The disk line is always written; the shelf id line is added after it only in advanced
        ' mode.
        label_str(shelf_shape, "Disk Type:", False)
        label_prop(shelf_shape, "Prop.DiskSize", True)

        'Label the Shelf ID (different from SDS Shelf ID) (Oct 2013)
        If SDS_Globals.Feature_Advanced Then
            'On customer's request, we decided to put back the shelfID
            label_str(shelf_shape, vbLf & "Shelf ID: ", True)
            ' The id label starts with a line feed, so it appears on its own line under the disk
            ' type.
            label_prop(shelf_shape, "Prop.ShelfID", True)

        End If
    End Sub

End Module
