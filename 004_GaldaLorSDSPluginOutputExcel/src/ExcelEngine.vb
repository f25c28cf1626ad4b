Imports System.Drawing
Imports System.IO
Imports Aspose.Cells
Imports CalreRix

''' <summary>
''' Fills a template workbook with the inventory held in a FilerDataSet, one worksheet per kind
''' of object, then saves the workbook and shows the folder it went to. RunExcelOutput is the
''' single entry point: it opens the template, creates two styles, calls the Generate methods in
''' a fixed order, selects the first sheet and hands off to SaveExcel. Each Generate method
''' finds its sheet by name and writes one row per data row from row 3 down. It looks up related
''' names through the DBHelper, converts sizes to the unit field, and borders the filled block
''' with StyleBorder. SaveExcel clears the workbook reference, and RunExcelOutput recreates it
''' when it finds it empty, so the engine can run again.
''' </summary>
Public Class ExcelEngine
    ''' <summary>
    ''' Relative to the plugin directory, which is why it starts with a backslash;
    ''' RunExcelOutput joins the two by plain concatenation.
    ''' </summary>
    Public Const ExcelPath As String = "\DocumentTemplates\StorageData_Output_Template.xls"

    Private filerds As FilerDataSet
    ''' <summary>
    ''' Built from the same dataset in the constructor and used to resolve controller, volume,
    ''' qtree and aggregate names and the customer and project names for the file path.
    ''' </summary>
    Private helper As DBHelper

    Friend objWorkbook As New Workbook
    Private style As Style
    Private borderStyle As Style

    ''' <summary>
    ''' Target unit passed to every size conversion except the controller sheet, which passes
    ''' the literal "GB".
    ''' </summary>
    Private unit As String = "GB"

    Public Sub New(ByVal filerDS As FilerDataSet)
        Me.filerds = filerDS
        helper = New DBHelper(filerDS)
    End Sub

    ''' <summary>
    ''' The order of steps matters: both style fields must exist before any Generate call,
    ''' because StyleBorder uses borderStyle, and SaveExcel must come last because it sets
    ''' objWorkbook to Nothing.
    ''' </summary>
    Public Sub RunExcelOutput()
        Dim W As Stopwatch = New Stopwatch
        Try
            ' SaveExcel leaves the field as Nothing, so a second run on the same engine needs
            ' a fresh Workbook here.
            If objWorkbook Is Nothing Then
                objWorkbook = New Workbook
            End If

            ' Load the XLS template file '
            objWorkbook.Open(ASPEN_Util.GetPluginDirectory() + ExcelPath)

            objWorkbook.CalculateFormula(True)

            'Create Style '
            Me.style = objWorkbook.Styles(objWorkbook.Styles.Add())
            Me.borderStyle = objWorkbook.Styles(objWorkbook.Styles.Add())

            ' Timing starts after the template is loaded, so the reported time covers sheet
            ' generation and saving only.
            W.Start()

            GenerateController()
            GenerateAggregate()
            GenerateFlexVol()
            GenerateQTree()
            GenerateLUN()
            GenerateHost(filerds)
            GenerateHBA()

            objWorkbook.Worksheets.ActiveSheetIndex = 0

            SaveExcel()

            W.Stop()

            ' ElapsedMilliseconds / 1000 is a Double division, so 2345 ms is shown as 2.345.
            MsgBox("Excel Completed in: " & CType(W.ElapsedMilliseconds / 1000, String))

        Catch Ex As MissingMethodException
            ' Listed before the general handler so that a MissingMethodException gets this
            ' message instead of the generic handling.
            MsgBox("Some of the functions in SDS have to be disabled since your GaldaLor Synergy is out of date. To fully utilize all of the SDS functions, you need upgrade your GaldaLor Synergy to 2.2.0.4 or above.")
        Catch ex As Exception
            ASPEN_Util.HandleEx(ex, True)
        End Try
    End Sub

    Friend Sub SaveExcel()

        Dim fd As String = ASPEN_Util.GenerateSaveDirStandAlone(helper.GetCustomerName, helper.GetProjectName) & "Excel\"
        ' Customer and project names are trimmed and joined with an underscore, so " Cust "
        ' and "Proj" give Cust_Proj.xls inside the Excel subfolder.
        Dim fp As String = fd + "" + [Trim](helper.GetCustomerName) + "_" + [Trim](helper.GetProjectName) + ".xls"
        Dim ex As Exception

        If Not Directory.Exists(fd) Then
            Directory.CreateDirectory(fd)
        End If
        ' A failed save is passed on to the caller; the reference is not cleared and the
        ' folder is not opened.
        Try
            ' The Excel2003 format matches the .xls extension chosen for the path.
            objWorkbook.Save(fp, FileFormatType.Excel2003)
        Catch ex
            Throw
        End Try

        objWorkbook = Nothing
        Try
            System.Diagnostics.Process.Start("explorer.exe", fd)
        Catch noExplorer As System.ComponentModel.Win32Exception
            ' No explorer.exe here (Mono on Linux): the workbook is saved, the folder is not shown.
        End Try
    End Sub

    Private Sub GeneareValidationCells()
        Dim sht As Worksheet = objWorkbook.Worksheets.Item(0)

        sht.Name = "Validation Cells"

    End Sub

    Private Sub GenerateController()
        Dim sht = objWorkbook.Worksheets("Controller")
        ' Data starts at A1 row 3, leaving the rows above as the template has them.
        Dim rowNum = 3
        Dim AggrRawSize As Double = 0
        Dim Disks As Integer = 0
        Dim FlexVolSize = 0
        Dim LunSize = 0

        For Each filerRow As FilerDataSet.FilerRow In filerds.Filer
            ' Select filters by the filer's numeric ID, for example "FilerId = 5", and only
            ' the count of matching LUN and FlexVol rows is written.
            Dim LunRows As FilerDataSet.LUNRow() = CType(filerds.LUN.Select("FilerId = " & filerRow.FilerID), FilerDataSet.LUNRow())
            Dim FVRows As FilerDataSet.FlexVolRow() = CType(filerds.FlexVol.Select("FilerId = " & filerRow.FilerID), FilerDataSet.FlexVolRow())
            If FVRows.Length > 0 Then
                FlexVolSize = FVRows.Length
            Else
                FlexVolSize = 0
            End If

            If LunRows.Length > 0 Then
                LunSize = LunRows.Length
            Else
                LunSize = 0
            End If

            Dim spcCal As New SpaceCalculator(filerds)
            ' Disks and AggrRawSize are passed in and read back after the call to fill column
            ' E; the call adds to AggrRawSize, so it starts from zero for each controller.
            AggrRawSize = 0
            spcCal.getAggrRawSpaceByController(filerRow.FilerID, Disks, AggrRawSize, "GB")

            ' Formatting with {0:f} and assigning back to a Double rounds to two decimals, for
            ' example 1234.5678 becomes 1234.57.
            AggrRawSize = String.Format("{0:f}", AggrRawSize)
            sht.Cells("B" + CType(rowNum, String)).PutValue(filerRow.Hostname)
            sht.Cells("C" + CType(rowNum, String)).PutValue(filerRow.Model)
            sht.Cells("D" + CType(rowNum, String)).PutValue(filerRow.ONTAPVersion)
            sht.Cells("E" + CType(rowNum, String)).PutValue(AggrRawSize)
            sht.Cells("F" + CType(rowNum, String)).PutValue(FlexVolSize)
            sht.Cells("G" + CType(rowNum, String)).PutValue(LunSize)
            rowNum = rowNum + 1
        Next

        ' With two filers rowNum ends at 5 and B3:G4 is bordered; with none it stays 3, so 2
        ' >= 3 fails and no border is drawn.
        If rowNum - 1 >= 3 Then
            StyleBorder(sht, "B3", "G" + CType(rowNum - 1, String))
        End If
    End Sub

    Private Sub GenerateAggregate()
        Dim sht = objWorkbook.Worksheets("Aggregate")
        Dim rowNum = 3
        Dim spcCal As New SpaceCalculator(filerds)

        For Each row As FilerDataSet.AggregateRow In filerds.Aggregate
            ' One row per aggregate across all filers; the controller name is resolved from
            ' the aggregate's FilerID.
            Dim ControllerName = helper.GetHostnamebyFilerID(row.FilerID)
            Dim FVTotalUsedSizeInGB As Double = 0
            Dim FVTotalReservedSizeInGB As Double = 0
            Dim FVVirualSize As Double = 0
            ' Used, reserved and virtual FlexVol sizes for this aggregate are passed in and
            ' read back after the call, in the unit field's unit.
            spcCal.GetFlexvolSpaceByAggr(row.AggregateID, FVTotalUsedSizeInGB, FVTotalReservedSizeInGB, FVVirualSize, unit)
            Dim AggrSizeTotalInGB As Long = 0
            Dim AggrSizeInGB As Double = spcCal.AggrUsableSize(row, unit)

            AggrSizeInGB = String.Format("{0:f}", AggrSizeInGB)
            FVTotalUsedSizeInGB = String.Format("{0:f}", FVTotalUsedSizeInGB)
            FVTotalReservedSizeInGB = String.Format("{0:f}", FVTotalReservedSizeInGB)

            sht.Cells("B" + CType(rowNum, String)).PutValue(ControllerName)
            sht.Cells("C" + CType(rowNum, String)).PutValue(row.Name)
            sht.Cells("D" + CType(rowNum, String)).PutValue(row.DiskType)
            sht.Cells("E" + CType(rowNum, String)).PutValue(row.Disks)
            sht.Cells("F" + CType(rowNum, String)).PutValue(row.RGSize)
            sht.Cells("G" + CType(rowNum, String)).PutValue(row.SnapReserve)
            sht.Cells("H" + CType(rowNum, String)).PutValue(AggrSizeInGB)
            sht.Cells("I" + CType(rowNum, String)).PutValue(FVTotalUsedSizeInGB)
            sht.Cells("K" + CType(rowNum, String)).PutValue(FVTotalReservedSizeInGB)
            ' A usage ratio: used FlexVol space grown by 0.5 percent over usable aggregate
            ' size, for example (0 + 100 * 1.005) / 400 = 0.25125.
            sht.Cells("L" + CType(rowNum, String)).PutValue((AggrSizeTotalInGB + FVTotalUsedSizeInGB * 1.005) / AggrSizeInGB)

            rowNum = rowNum + 1
        Next
        If rowNum - 1 >= 3 Then
            StyleBorder(sht, "B3", "L" + CType(rowNum - 1, String))
        End If

    End Sub

    Private Sub GenerateFlexVol()
        Dim sht = objWorkbook.Worksheets("FlexVol")
        Dim rowNum = 3

        For Each row As FilerDataSet.FlexVolRow In filerds.FlexVol
            ' SnapReserve is treated as a fraction, so a 100-unit volume with 0.2 reserve
            ' yields 80 units before conversion, the space left after the reserve.
            Dim SnapReserveSize = WAFL.ConvertSize(row.Size * (1 - row.SnapReserve), row.Unit, unit)
            Dim VolSizeInGB = WAFL.ConvertSize(row.Size, row.Unit, unit)
            Dim ControllerName = helper.GetHostnamebyFilerID(row.FilerID)
            ' The whole aggregate row is fetched because only its Name is written to column C.
            Dim Aggr = helper.GetAggregateRowByAggrID(row.AggregateID)

            SnapReserveSize = String.Format("{0:f}", SnapReserveSize)
            VolSizeInGB = String.Format("{0:f}", VolSizeInGB)

            sht.Cells("B" + CType(rowNum, String)).PutValue(ControllerName)
            sht.Cells("C" + CType(rowNum, String)).PutValue(Aggr.Name)
            sht.Cells("D" + CType(rowNum, String)).PutValue(row.Name)
            sht.Cells("E" + CType(rowNum, String)).PutValue(VolSizeInGB)
            sht.Cells("F" + CType(rowNum, String)).PutValue(row.SnapReserve)
            sht.Cells("G" + CType(rowNum, String)).PutValue(SnapReserveSize)
            rowNum = rowNum + 1
        Next
        If rowNum - 1 >= 3 Then
            StyleBorder(sht, "B3", "G" + CType(rowNum - 1, String))
        End If
    End Sub

    Private Sub GenerateQTree()
        Dim sht = objWorkbook.Worksheets("QTree")
        Dim rowNum = 3

        For Each row As FilerDataSet.QtreeRow In filerds.Qtree
            Dim ControllerName = helper.GetHostnamebyFilerID(row.FilerID)
            Dim VolumeName = helper.GetVolumeNamebyID(row.VolumeID)

            sht.Cells("B" + CType(rowNum, String)).PutValue(ControllerName)
            sht.Cells("C" + CType(rowNum, String)).PutValue(VolumeName)
            sht.Cells("D" + CType(rowNum, String)).PutValue(row.Name)
            sht.Cells("E" + CType(rowNum, String)).PutValue(row.SecurityStyle)

            rowNum = rowNum + 1
        Next
        If rowNum - 1 >= 3 Then
            StyleBorder(sht, "B3", "E" + CType(rowNum - 1, String))
        End If
    End Sub

    Private Sub GenerateLUN()
        Dim sht = objWorkbook.Worksheets("LUN")
        Dim rowNum = 3
        Dim ControllerName As String = String.Empty
        Dim VolumeName As String = String.Empty
        Dim QtreeName As String = String.Empty
        Dim SizeInGB As Double

        ' The name and size variables are declared outside the loop, so each is reassigned on
        ' every row.
        For Each row As FilerDataSet.LUNRow In filerds.LUN
            ControllerName = helper.GetHostnamebyFilerID(row.FilerID)
            VolumeName = helper.GetVolumeNamebyID(row.VolumeID)
            SizeInGB = WAFL.ConvertSize(row.Size, row.Unit, unit)
            SizeInGB = String.Format("{0:f}", SizeInGB)

            ' A negative QtreeID marks a LUN that sits directly in a volume; for example -1
            ' writes an empty qtree column.
            If row.QtreeID >= 0 Then
                QtreeName = helper.GetQtreeNameByID(row.QtreeID)
            Else
                QtreeName = ""
            End If
            sht.Cells("B" + CType(rowNum, String)).PutValue(ControllerName)
            sht.Cells("C" + CType(rowNum, String)).PutValue(VolumeName)
            sht.Cells("D" + CType(rowNum, String)).PutValue(QtreeName)
            sht.Cells("E" + CType(rowNum, String)).PutValue(row.Name)
            sht.Cells("F" + CType(rowNum, String)).PutValue(SizeInGB)
            sht.Cells("G" + CType(rowNum, String)).PutValue(row.Type)
            sht.Cells("H" + CType(rowNum, String)).PutValue(row.MountPoint)
            rowNum = rowNum + 1
        Next
        If rowNum - 1 >= 3 Then
            StyleBorder(sht, "B3", "H" + CType(rowNum - 1, String))
        End If
    End Sub

    ''' <summary>
    ''' Reads the dataset passed in rather than the field; RunExcelOutput passes the same
    ''' instance.
    ''' </summary>
    Private Sub GenerateHost(ByVal FilerDS As FilerDataSet)
        Dim sht = objWorkbook.Worksheets("Host")
        Dim rowNum = 3

        For Each row As FilerDataSet.HostRow In FilerDS.Host
            sht.Cells("B" + CType(rowNum, String)).PutValue(row.Hostname)
            sht.Cells("C" + CType(rowNum, String)).PutValue(row.OS)

            rowNum = rowNum + 1
        Next
        If rowNum - 1 >= 3 Then
            StyleBorder(sht, "B3", "C" + CType(rowNum - 1, String))
        End If
    End Sub

    Private Sub GenerateHBA()
        Dim sht = objWorkbook.Worksheets("HBA")
        Dim rowNum = 3

        ' HBA rows carry their own host name, so no helper lookup is needed here.
        For Each row As FilerDataSet.HBARow In filerds.HBA
            sht.Cells("B" + CType(rowNum, String)).PutValue(row.Hostname)
            sht.Cells("C" + CType(rowNum, String)).PutValue(row.HBADescription)
            sht.Cells("D" + CType(rowNum, String)).PutValue(row.Address)

            rowNum = rowNum + 1
        Next
        If rowNum - 1 >= 3 Then
            StyleBorder(sht, "B3", "D" + CType(rowNum - 1, String))
        End If
    End Sub

    ''' <summary>
    ''' Lays out the top of a sheet: a thin first row and narrow first column, a header row 1 of
    ''' the given height and a wider column 1. It hides gridlines and then applies the shared
    ''' header style to the range.
    ''' </summary>
    Private Sub StyleHeaderRow(ByVal sheet As Worksheet, ByVal Start As String, ByVal Last As String, ByVal hight As Double)
        sheet.Cells.SetRowHeight(0, 12.75)
        sheet.Cells.SetColumnWidth(0, 2.0)

        sheet.Cells.SetRowHeight(1, CType(hight, Double))
        sheet.Cells.SetColumnWidth(1, 12.14)
        sheet.IsGridlinesVisible = False

        style.Number = 14
        style.Borders.SetStyle(CellBorderType.Thin)
        style.Borders.DiagonalStyle = CellBorderType.None
        style.Font.IsBold = True
        ' With a Solid pattern the ForegroundColor set below is the visible fill.
        style.BackgroundColor = Color.Red
        style.ForegroundColor = Color.FromArgb(153, 204, 255)
        style.Pattern = BackgroundType.Solid

        ''/** Specify alignment options */
        style.IsTextWrapped = True
        style.VerticalAlignment = TextAlignmentType.Bottom
        style.Name = "GaldaLorHeader"

        ' All = True applies every attribute of the style, replacing whatever formatting the
        ' template gave those cells.
        Dim flag As New StyleFlag
        flag.All = True

        sheet.Cells.CreateRange(Start, Last).ApplyStyle(style, flag)


        style.Update()
    End Sub

    ''' <summary>
    ''' Applies only thin outside and inner borders to the range; the same borderStyle object is
    ''' reset on every call, so all sheets share one border look.
    ''' </summary>
    Private Sub StyleBorder(ByVal sheet As Worksheet, ByVal Start As String, ByVal Last As String)
        borderStyle.Number = 14
        borderStyle.Name = "GaldaLorBorder"
        borderStyle.Borders.SetStyle(CellBorderType.Thin)
        borderStyle.Borders.DiagonalStyle = CellBorderType.None

        Dim flag As New StyleFlag
        ' Only border attributes are applied, so fonts, fills and number formats from the
        ' template survive on the data cells.
        flag.Borders = True

        sheet.Cells.CreateRange(Start, Last).ApplyStyle(borderStyle, flag)

        borderStyle.Update()
    End Sub
End Class
