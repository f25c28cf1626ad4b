' Tests the Storage Design Studio output engines (Excel, RDS questionnaire, modular Word and
' Visio) against one small project built in the constructor, then reads each output back with
' NPOI, the Open XML SDK or XElement. The constructor starts the plug-in with a RealProxy owner,
' points OutputPath at a fresh temp folder, and copies the built plug-in files beside the test
' assembly. It then fills the project's FilerDataSet with one storage system, controller,
' aggregate, volume, qtree, LUN and host. xUnit builds a new instance per test, so each test gets
' its own project and folder. Engines open modal boxes, so most runs go through WithDialogs: its
' timer answers each modal form once and records its title, and the tests assert on those titles.
' Some tests change shared statics in SDS_Globals and ModularWord.
Imports System.IO
Imports System.Reflection
Imports System.Runtime.Remoting.Messaging
Imports CalreRix
Imports com.galdalor.pelnevan.synergy.pluginAPI
Imports StorageDesignStudio
Imports NPOI.HSSF.UserModel

' Storage Design Studio output engines: 004 Excel, 016 RDS questionnaire, 031 Word modules, 012 Visio.
<Collection("Storage Design Studio")>
Public Class SdsOutputTests

    ' Host stand-in: profile reads answer their default, anything Boolean answers True.
    Private Class Owner
        Inherits System.Runtime.Remoting.Proxies.RealProxy
        Public Sub New()
            ' The interface type is given to RealProxy so the transparent proxy can be cast to
            ' ISynergyPluginOwner, with every call arriving at Invoke.
            MyBase.New(GetType(ISynergyPluginOwner))
        End Sub
        Public Overrides Function Invoke(msg As IMessage) As IMessage
            Dim c = CType(msg, IMethodCallMessage)
            ' For getProfile calls the third argument is returned; any other call starts with
            ' Nothing.
            Dim ret As Object = If(c.MethodName.StartsWith("getProfile"), c.Args(2), Nothing)
            ' This check runs last, so a Boolean getProfile call also returns True rather than its
            ' third argument.
            If CType(c.MethodBase, MethodInfo).ReturnType Is GetType(Boolean) Then ret = True
            ' The ReturnMessage carries the return value with no out arguments, tied to the
            ' incoming call.
            Return New ReturnMessage(ret, Nothing, 0, Nothing, c)
        End Function
    End Class

    Private ReadOnly plugin As New StorageDesignStudioPlugin()
    ''' <summary>
    ''' The "N" format yields 32 hex digits with no dashes, so each test instance writes to its own
    ''' new folder.
    ''' </summary>
    Private ReadOnly outDir As String = Path.Combine(Path.GetTempPath(), "sdso" & Guid.NewGuid().ToString("N"))
    Private ReadOnly project As SDSProject

    Public Sub New()
        ' The plug-in is started before any form or engine is built.
        plugin.startPlugin(CType(New Owner().GetTransparentProxy(), ISynergyPluginOwner))
        ' The setting holds the folder with backslashes in place of forward slashes. The tests
        ' still find the files through Path.Combine from outDir.
        SDS_Globals.ASPEN_Settings("OutputPath") = outDir.Replace("/", "\")
        ' The templates are built into out/plugins/Storage Design Studio; the code reads them from the plug-in folder,
        ' here one beside the tests (the test runner's own folder is the program's).
        Dim bin = Path.GetDirectoryName(GetType(SdsOutputTests).Assembly.Location)
        ' The source folder is three levels above the test assembly's folder.
        Dim src = Path.GetFullPath(Path.Combine(bin, "../../../out/plugins/Storage Design Studio"))
        Dim dst = Path.Combine(bin, "plugins", "Storage Design Studio")
        ' The copy target is published in AppDomain data under the key SDSPluginDirectory before
        ' any engine runs.
        AppDomain.CurrentDomain.SetData("SDSPluginDirectory", dst)
        ' Every file except .dll and .pdb is copied with its subfolders. Overwrite is True because
        ' the constructor runs again for each test.
        For Each f In Directory.GetFiles(src, "*", SearchOption.AllDirectories).Where(Function(x) Not x.EndsWith(".dll") AndAlso Not x.EndsWith(".pdb"))
            ' Cutting src.Length + 1 characters removes the source root and its separator, leaving
            ' the path relative to the plug-in folder.
            Dim t = Path.Combine(dst, f.Substring(src.Length + 1))
            Directory.CreateDirectory(Path.GetDirectoryName(t)) : File.Copy(f, t, True)
        Next
        Dim form As New frmSDSProject(plugin, Nothing)
        ' The customer and project names passed here make the outDir/customer/project folder that
        ' every output path below is built from.
        form.NewProject("Acme", "Lab")
        project = form.project
        Dim ds As FilerDataSet = project.FilerDS
        ' Each row is added to its table before its ID is copied into the child rows below.
        Dim ss = ds.StorageSystem.NewStorageSystemRow() : ds.StorageSystem.AddStorageSystemRow(ss)
        Dim fr = ds.Filer.NewFilerRow()
        fr.ClusterID = ss.ClusterID : fr.Hostname = "fas1" : fr.Model = "FAS3070" : fr.ONTAPVersion = "7.3" : fr.CFMode = "single_image"
        ds.Filer.AddFilerRow(fr)
        Dim ag = ds.Aggregate.NewAggregateRow()
        ' 14 disks of the 300 GB type give the 4200 GB raw total that the Excel test expects.
        ag.FilerID = fr.FilerID : ag.Name = "aggr1" : ag.Disks = 14 : ag.DiskType = "300FC15K" : ag.RAIDType = "RAID-DP"
        ag.RGSize = 16 : ag.SnapReserve = 5 : ag.SyncMirrored = False : ag.RootAggr = False : ag.ExistingObject = False : ag.AdvRGLayout = False
        ds.Aggregate.AddAggregateRow(ag)
        Dim v = ds.FlexVol.NewFlexVolRow()
        ' SnapReserve is a fraction: 2 TB is 2048 GB, and 2048 × (1 − 0.2) = 1638.4 GB usable, as
        ' the Excel and Visio tests rely on.
        v.FilerID = fr.FilerID : v.AggregateID = ag.AggregateID : v.Name = "vol1" : v.Size = 2 : v.Unit = "TB" : v.SnapReserve = 0.2 : v.Guarantee = "volume" : v.AutoSize = False
        ds.FlexVol.AddFlexVolRow(v)
        Dim q = ds.Qtree.NewQtreeRow()
        q.FilerID = fr.FilerID : q.VolumeID = v.FlexVolID : q.Name = "q1" : q.SecurityStyle = "ntfs"
        ds.Qtree.AddQtreeRow(q)
        Dim l = ds.LUN.NewLUNRow()
        ' QtreeID −1 places the LUN directly in the volume, so its qtree cell in Excel stays
        ' empty. 512 MB shows there as 0.5 GB.
        l.FilerID = fr.FilerID : l.VolumeID = v.FlexVolID : l.QtreeID = -1 : l.Name = "lun1" : l.Size = 512 : l.Unit = "MB" : l.Type = "windows" : l.MountPoint = "E:" : l.PresetValue = "iGroup"
        ds.LUN.AddLUNRow(l)
        Dim h = ds.Host.NewHostRow()
        h.Hostname = "sql1" : h.OS = "Windows"
        ds.Host.AddHostRow(h)
    End Sub

    ' Runs the job while a timer answers the modal forms it opens: `act` gets each new modal form once.
    Private Shared Function WithDialogs(job As Action, act As Action(Of Form)) As List(Of String)
        ' done holds form instances, so a form that stays open over several ticks is answered only
        ' once; seen keeps the titles in the order the forms appeared.
        Dim seen As New List(Of String), done As New HashSet(Of Form)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               ' The snapshot is needed because act may close forms, which would
                               ' change OpenForms during enumeration.
                               For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                   ' Only modal forms count, so forms a test opens with Show are
                                   ' neither answered nor recorded.
                                   If f.Modal AndAlso done.Add(f) Then seen.Add(f.Text) : act(f)
                               Next
                           End Sub
        t.Start()
        Try
            ' job runs on the UI thread, and the timer fires only while a modal dialog pumps
            ' messages. A job that opens no modal box leaves seen empty.
            job()
        Finally
            ' Stopping the timer in Finally keeps it from answering forms in later tests when the
            ' job throws.
            t.Stop()
        End Try
        Return seen
    End Function

    ''' <summary>
    ''' The answer row is added to the project's questionnaire table, which the Word and
    ''' questionnaire outputs read.
    ''' </summary>
    Private Sub AddAnswer(tag As String, value As String)
        Dim r = project.FilerDS.RDS_Questionaire.NewRDS_QuestionaireRow()
        r.Tag = tag : r.Value = value
        project.FilerDS.RDS_Questionaire.AddRDS_QuestionaireRow(r)
    End Sub

    ''' <summary>
    ''' Only non-nullable, non-auto-increment columns that are still null get a value: "" for String
    ''' and the type's default (0, False) otherwise. It must run before the row is added, because
    ''' DataTable rejects nulls in such columns on add.
    ''' </summary>
    Private Shared Sub Defaults(r As DataRow)
        For Each c As DataColumn In r.Table.Columns
            If Not c.AllowDBNull AndAlso Not c.AutoIncrement AndAlso r.IsNull(c) Then r(c) = If(c.DataType Is GetType(String), "", Activator.CreateInstance(c.DataType))
        Next
    End Sub

    Private Shared Function Ctl(Of T As Control)(f As Control, name As String) As T
        ' Nested controls are searched too and the first match is used; an unknown name throws
        ' IndexOutOfRangeException.
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    <Fact>
    Public Sub Excel_WritesProjectSheets()
        ' The second controller shares the first one's cluster and gets no aggregate, volume or
        ' LUN.
        Dim fr2 = project.FilerDS.Filer.NewFilerRow()               ' a second controller with no aggregate
        fr2.ClusterID = project.FilerDS.Filer(0).ClusterID : fr2.Hostname = "fas2" : fr2.Model = "FAS3070" : fr2.ONTAPVersion = "7.3" : fr2.CFMode = "single_image"
        project.FilerDS.Filer.AddFilerRow(fr2)
        ' Call New runs the engine on a new instance. Setting DialogResult to OK closes each modal
        ' box it shows.
        Dim seen = WithDialogs(Sub() Call New GaldaLor.SDS.Plugin_Output_Excel.ExcelEngine(project.FilerDS).RunExcelOutput(), Sub(f) f.DialogResult = DialogResult.OK)
        Assert.Single(seen)                                      ' the completion box, no error
        Dim wb As HSSFWorkbook
        ' The Excel output lands at outDir/customer/project/Excel/customer_project.xls.
        Using s = File.OpenRead(Path.Combine(outDir, "Acme", "Lab", "Excel", "Acme_Lab.xls"))
            wb = New HSSFWorkbook(s)
        End Using
        ' Rows and cells are zero-based, so row 2 is the third sheet row; ToString yields the
        ' cell's displayed value.
        Dim cell = Function(sheet As String, r As Integer, c As Integer) wb.GetSheet(sheet).GetRow(r).GetCell(c).ToString()
        Assert.Equal("fas1", cell("Controller", 2, 1))
        Assert.Equal("1", cell("Controller", 2, 5))             ' one FlexVol
        Assert.Equal("4200", cell("Controller", 2, 4))          ' 14 disks of 300 GB raw
        Assert.Equal("0", cell("Controller", 3, 4))             ' fas2 has none of its own
        Assert.Equal("aggr1", cell("Aggregate", 2, 2))
        Assert.Equal("2048", cell("FlexVol", 2, 4))             ' 2 TB in GB
        Assert.Equal("1638.4", cell("FlexVol", 2, 6))           ' after a 20 % snap reserve
        Assert.Equal("ntfs", cell("QTree", 2, 4))
        Assert.Equal("", cell("LUN", 2, 3))                     ' the LUN sits in the volume, not a qtree
        Assert.Equal("0.5", cell("LUN", 2, 5))
        Assert.Equal("Windows", cell("Host", 2, 2))
    End Sub

    <Fact>
    Public Sub Questionnaire_HidesUnsoldPackagesAndUnchosenOptions()
        ' GenerateQuestionaireFromTemplate is a non-public Shared method, reached by reflection
        ' through frmStart's assembly.
        Dim gen = GetType(Plugin_RDS_Questionaire.frmStart).Assembly.GetType("Plugin_RDS_Questionaire.GenerateQuestionaire").GetMethod("GenerateQuestionaireFromTemplate", BindingFlags.NonPublic Or BindingFlags.Static)
        Dim customer As String = Nothing
        ' Invoke gets Nothing as the target because the method is Shared.
        WithDialogs(Sub() gen.Invoke(Nothing, {project.FilerDS}),
                    Sub(f)
                        ' The customer name is read from the form's text box, which the assertion
                        ' after the run expects to hold the project's customer.
                        customer = Ctl(Of TextBox)(f, "TextBox_CustomerName").Text
                        Dim grid = Ctl(Of DataGridView)(f, "DataGridView1")
                        ' The sheet grid does not offer the title sheet as a choice, yet the title
                        ' sheet stays visible in the output.
                        Assert.DoesNotContain("Title and Contents", grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)))
                        ' Checking the NFS option before generating decides which Base rows are
                        ' shown, as the row heights below show.
                        Ctl(Of CheckBox)(f, "ModuleOption_Checkbox_Base_NFS").Checked = True
                        Ctl(Of Button)(f, "Button_GenerateQuestionaire").PerformClick()
                    End Sub)
        Assert.Equal("Acme", customer)
        Dim wb As HSSFWorkbook
        Using s = File.OpenRead(Path.Combine(outDir, "Acme", "Lab", "RDS_Questionnaire", "Acme_Lab_Questionnaire.xls"))
            wb = New HSSFWorkbook(s)
        End Using
        Assert.False(wb.IsSheetHidden(wb.GetSheetIndex("Title and Contents")))
        Assert.False(wb.IsSheetHidden(wb.GetSheetIndex("Base")))             ' Base is sold by default
        Assert.True(wb.IsSheetHidden(wb.GetSheetIndex("SAN")))
        Dim base = wb.GetSheet("Base")
        ' Rows 1 to 5 are zero-based: the first two keep their height and the next three have zero
        ' height, so they are hidden.
        Assert.Equal({False, False, True, True, True}, Enumerable.Range(1, 5).Select(Function(r) base.GetRow(r).ZeroHeight).ToArray())
        Assert.True(base.IsColumnHidden(0))
    End Sub

    <Fact>
    Public Sub Questionnaire_EditValuesChangesProjectRows()
        ' The one pre-existing answer becomes row 0 of the edit grid.
        AddAnswer("_Site_Name", "Old")
        Dim start As New Plugin_RDS_Questionaire.frmStart(project)
        start.Show()
        ' Button3 opens the edit dialog modally; start was opened with Show, so WithDialogs skips
        ' it.
        WithDialogs(Sub() Ctl(Of Button)(start, "Button3").PerformClick(),
                    Sub(f)
                        Dim grid = Ctl(Of DataGridView)(f, "DataGridView1")
                        ' The current cell is set before BeginEdit so that the editing control
                        ' belongs to row 0's Value cell.
                        grid.CurrentCell = grid.Rows(0).Cells("Value")
                        ' BeginEdit(True) selects the cell's text, and the new text goes straight
                        ' into the editing control. It reaches the row only when the close button
                        ' commits it, which the last assertion checks.
                        grid.BeginEdit(True) : grid.EditingControl.Text = "Main office"
                        Ctl(Of Button)(f, "Button_Close").PerformClick()
                    End Sub)
        start.Close()
        Assert.Equal("Main office", project.FilerDS.RDS_Questionaire(0).Value)
    End Sub

    <Fact>
    Public Sub Word_PresetModulesMergedWithProject()
        ' The settings pick the English modules and the unsorted order.
        SDS_Globals.ASPEN_Settings("DefaultOutputLanguage") = "English"
        SDS_Globals.ASPEN_Settings("OptionSortWordOutput") = False
        AddAnswer("_Site_Name", "Main office")
        ' The chooser form takes no project argument, so the Shared project is set before the form
        ' is created.
        Plugin_Output_Word_Modular.ModularWord.project = project
        Dim f As New Plugin_Output_Word_Modular.frmChooseDocModules()
        ' DoEvents lets the shown form finish loading before its combo box is changed.
        f.Show() : Application.DoEvents()
        ' Index 0 is the first preset in the list.
        Ctl(Of ComboBox)(f, "ComboBox1").SelectedIndex = 0           ' the one preset: title, controllers, last page
        Dim seen = WithDialogs(Sub() Ctl(Of Button)(f, "Button_Generate").PerformClick(), Sub(d) d.DialogResult = DialogResult.OK)
        f.Close()
        Assert.Single(seen)
        Dim text As String
        ' The .doc output is opened read-only with the Open XML SDK, so it must be a
        ' WordprocessingML package.
        Using d = DocumentFormat.OpenXml.Packaging.WordprocessingDocument.Open(Path.Combine(outDir, "Acme", "Lab", "Word Doc", "RDSPlus_Doc.doc"), False)
            ' All Text elements are joined in document order with no separator, so adjacent table
            ' cells run together, as in "fas1FAS30707.3" (hostname, model, version).
            text = String.Concat(d.MainDocumentPart.Document.Body.Descendants(Of DocumentFormat.OpenXml.Wordprocessing.Text)().Select(Function(x) x.Text))
        End Using
        Assert.Contains("Storage Design for Acme", text)
        Assert.Contains("Site: Main office", text)
        Assert.Contains("fas1FAS30707.3", text)
        Assert.Contains("vol12TB", text)
        Assert.Contains("End of document for Acme", text)
        ' Equal first and last positions mean the heading occurs once, but both are −1 if it is
        ' missing, so this line alone does not prove the heading is present.
        Assert.Equal(text.IndexOf("Storage Controllers"), text.LastIndexOf("Storage Controllers"))   ' a module's first paragraph is merged once, not also appended
        ' Nothing named AggregateView is left in the dataset's tables after generation.
        Assert.Null(project.FilerDS.Tables("AggregateView"))      ' the views are removed again
    End Sub

    <Fact>
    Public Sub Word_EmptyTableBookmarkRemovedWithItsText()
        ' "Shelves: <DiskShelf>shelf list</DiskShelf>" ends its paragraph, and a paragraph follows; the project has no shelves.
        Dim file = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".doc")
        ' W wraps text in a run whose Space is Preserve, so the trailing space of "Shelves: "
        ' survives the save.
        Dim W = Function(t As String) New DocumentFormat.OpenXml.Wordprocessing.Run(New DocumentFormat.OpenXml.Wordprocessing.Text(t) With {.Space = DocumentFormat.OpenXml.SpaceProcessingModeValues.Preserve})
        Using d = DocumentFormat.OpenXml.Packaging.WordprocessingDocument.Create(file, DocumentFormat.OpenXml.WordprocessingDocumentType.Document)
            ' The first paragraph ends with the DiskShelf bookmark around "shelf list", and a
            ' second paragraph follows it.
            d.AddMainDocumentPart().Document = New DocumentFormat.OpenXml.Wordprocessing.Document(New DocumentFormat.OpenXml.Wordprocessing.Body(
                New DocumentFormat.OpenXml.Wordprocessing.Paragraph(W("Shelves: "), New DocumentFormat.OpenXml.Wordprocessing.BookmarkStart With {.Id = "1", .Name = "DiskShelf"}, W("shelf list"), New DocumentFormat.OpenXml.Wordprocessing.BookmarkEnd With {.Id = "1"}),
                New DocumentFormat.OpenXml.Wordprocessing.Paragraph(W("Volumes"))))
        End Using
        ' The file is loaded with Aspose.Words, and CycleBookmarks fills or removes its bookmarks
        ' against a dataset that has no shelf rows.
        Dim doc As New Aspose.Words.Document(file)
        Plugin_Output_Word_Modular.ModularWord.CycleBookmarks(doc, project.FilerDS)
        doc.Save(file)
        Dim text As String
        Using d = DocumentFormat.OpenXml.Packaging.WordprocessingDocument.Open(file, False)
            text = String.Concat(d.MainDocumentPart.Document.Body.Descendants(Of DocumentFormat.OpenXml.Wordprocessing.Text)().Select(Function(x) x.Text))
        End Using
        IO.File.Delete(file)
        ' The bookmark's text is gone, "Shelves: " stays, and the next paragraph's text follows
        ' with no separator because the texts are joined.
        Assert.Equal("Shelves: Volumes", text)
    End Sub
    <Fact>
    Public Sub Visio_FrontViewListsCabinetControllerAndShelf()
        Dim ds = project.FilerDS
        ' A primary controller and the non-clustered flag are set on the storage system before
        ' drawing.
        ds.StorageSystem(0).PrimaryFilerID = ds.Filer(0).FilerID : ds.StorageSystem(0).Clustered = False
        Dim st = ds.ShelfStack.NewShelfStackRow()
        ' Defaults fills the remaining required columns before the row is added.
        st.ClusterID = ds.StorageSystem(0).ClusterID : Defaults(st)
        ds.ShelfStack.AddShelfStackRow(st)
        Dim sh = ds.DiskShelf.NewDiskShelfRow()
        sh.ClusterID = st.ClusterID : sh.StackID = st.StackID : sh.ShelfModel = "DS14 mk2 FC" : sh.ShelfID = 1 : sh.DiskType = "300FC15K" : sh.Disks = 14 : Defaults(sh)
        ds.DiskShelf.AddDiskShelfRow(sh)
        ' With Feature_Advanced False the options dialog is not shown, so only the completion box
        ' appears.
        SDS_Globals.Feature_Advanced = False
        Dim seen = WithDialogs(Sub() GaldaLor.ASPEN.Plugin_Output_Visio.VisioEngine.RunVisioOutput(project), Sub(d) d.DialogResult = DialogResult.OK)
        Assert.Single(seen)
        ' The .vsd output is read as XML with XElement, and only its first Page element is
        ' checked.
        Dim page = XElement.Load(Path.Combine(outDir, "Acme", "Lab", "Visio", "Acme_Lab.vsd")).Element("Page")
        Assert.Equal("Front View fas1", page.@name)
        ' VB's @master axis reads each shape's master attribute, which names the stencil and the
        ' master.
        Dim masters = page.Elements("Shape").Select(Function(s) s.@master).ToList()
        Assert.Contains("GaldaLor-Cabinets.vss:42U Cabinet", masters)
        Assert.Contains("GaldaLor-FAS-series.vss:FAS3070 front", masters)
        Assert.Contains("GaldaLor-Disk-Shelves.vss:DS14 mk2 FC", masters)
        Assert.Contains(page.Descendants("Text"), Function(t) t.Value.Contains("fas1"))
    End Sub
    <Fact>
    Public Sub Visio_AdvancedViewsChosenInOptions()
        Dim ds = project.FilerDS
        ds.StorageSystem(0).PrimaryFilerID = ds.Filer(0).FilerID : ds.StorageSystem(0).Clustered = False : ds.StorageSystem(0).ClusterName = "fas1" : ds.StorageSystem(0).Model = "FAS3070"
        ' 800 GB of vol1's 1638.4 GB usable is about 48.8 %, which shows as 49 %.
        ds.LUN(0).Size = 800 : ds.LUN(0).Unit = "GB"              ' 800 GB of vol1's 1.6 TB usable: 49 % provisioned
        ' Feature_Advanced True makes the options dialog open first; it is reset after the run.
        SDS_Globals.Feature_Advanced = True
        Dim seen = WithDialogs(Sub() GaldaLor.ASPEN.Plugin_Output_Visio.VisioEngine.RunVisioOutput(project),
                               Sub(d)
                                   ' The options dialog is told apart from the completion box by
                                   ' its type.
                                   If TypeOf d Is GaldaLor.ASPEN.Plugin_Output_Visio.VisioOutputOptions Then
                                       For Each n In {"CB_CabinetView", "CB_RearView1", "CB_LogicalStorageView"}
                                           Ctl(Of CheckBox)(d, n).Checked = True
                                       Next
                                       ' The OK button is clicked, not just given a DialogResult,
                                       ' so the dialog's own handler runs with the three boxes
                                       ' checked.
                                       Ctl(Of Button)(d, "OK_Button").PerformClick()
                                   Else
                                       d.DialogResult = DialogResult.OK
                                   End If
                               End Sub)
        SDS_Globals.Feature_Advanced = False
        Assert.Equal(2, seen.Count)                              ' the options and the completion box, no error
        Dim pages = XElement.Load(Path.Combine(outDir, "Acme", "Lab", "Visio", "Acme_Lab.vsd")).Elements("Page").ToList()
        ' The three checked views give three pages in this order; the rear view box yields the
        ' cabling diagram page.
        Assert.Equal({"Front View fas1", "Cabling Diagram for fas1", "Logical Storage View fas1"}, pages.Select(Function(p) p.@name))
        Dim texts = pages(2).Descendants("Text").Select(Function(t) t.Value).ToList()
        Assert.Contains("Aggregate:aggr1", texts)
        Assert.Contains(texts, Function(t) t.StartsWith("Space Provisioned: 2048GB"))   ' vol1's 2 TB
        Assert.Contains(texts, Function(t) t.EndsWith("2TB(49%)"))
    End Sub

    <Fact>
    Public Sub Excel_SameEngineRunsAgain()
        ' One engine instance is used for both runs.
        Dim engine As New GaldaLor.SDS.Plugin_Output_Excel.ExcelEngine(project.FilerDS)
        Dim file = Path.Combine(outDir, "Acme", "Lab", "Excel", "Acme_Lab.xls")
        ' The first run's output file is deleted, so only the second run can create it again.
        WithDialogs(Sub() engine.RunExcelOutput(), Sub(d) d.DialogResult = DialogResult.OK)
        IO.File.Delete(file)
        Dim seen = WithDialogs(Sub() engine.RunExcelOutput(), Sub(d) d.DialogResult = DialogResult.OK)
        Assert.Single(seen)                                      ' saving cleared the workbook: a second run makes a new one
        Assert.True(IO.File.Exists(file))
    End Sub

    <Fact>
    Public Sub Excel_FailedSaveIsReportedNotCompleted()
        Dim file = Path.Combine(outDir, "Acme", "Lab", "Excel", "Acme_Lab.xls")
        Dim completed = WithDialogs(Sub() Call New GaldaLor.SDS.Plugin_Output_Excel.ExcelEngine(project.FilerDS).RunExcelOutput(), Sub(d) d.DialogResult = DialogResult.OK)
        ' A folder now stands at the workbook's path, so writing the file fails.
        IO.File.Delete(file) : Directory.CreateDirectory(file)  ' the workbook cannot be written there
        Dim seen = WithDialogs(Sub() Call New GaldaLor.SDS.Plugin_Output_Excel.ExcelEngine(project.FilerDS).RunExcelOutput(), Sub(d) d.DialogResult = DialogResult.OK)
        Assert.Single(seen)                                      ' the error only, no completion box
        ' The single box of the second run has a different title from the completion box of the
        ' first run.
        Assert.NotEqual(completed.Single(), seen(0))
    End Sub

    <Fact>
    Public Sub Word_SortedOutputOrdersVolumesByName()
        Dim ds = project.FilerDS
        Dim v = ds.FlexVol.NewFlexVolRow()
        ' ItemArray copies every column of vol1, including its ID, so the ID is changed to 99 to
        ' keep it unique. The name "avol" sorts before "vol1".
        v.ItemArray = ds.FlexVol(0).ItemArray : v.FlexVolID = 99 : v.Name = "avol"
        ds.FlexVol.AddFlexVolRow(v)
        ' The module paths are built with forward slashes from the plug-in folder.
        Dim dir = ASPEN_Util.GetPluginDirectory().Replace("\", "/") & "/DocumentModules/English/"
        ' IsSorted is Shared and is set back to False after the run.
        Plugin_Output_Word_Modular.ModularWord.IsSorted = True
        WithDialogs(Sub() Plugin_Output_Word_Modular.ModularWord.OpenAndPopulateTemplate(project, New List(Of String) From {dir & "General/Title_Page.doc", dir & "Storage/Storage_Controllers.doc", dir & "General/Document_Last_Page.doc"}), Sub(d) d.DialogResult = DialogResult.OK)
        Plugin_Output_Word_Modular.ModularWord.IsSorted = False
        Dim text As String
        Using d = DocumentFormat.OpenXml.Packaging.WordprocessingDocument.Open(Path.Combine(outDir, "Acme", "Lab", "Word Doc", "RDSPlus_Doc.doc"), False)
            text = String.Concat(d.MainDocumentPart.Document.Body.Descendants(Of DocumentFormat.OpenXml.Wordprocessing.Text)().Select(Function(x) x.Text))
        End Using
        ' The range 0 to vol1's position requires avol to be present and to come before vol1, even
        ' though vol1's row was added first.
        Assert.InRange(text.IndexOf("avol2TB"), 0, text.IndexOf("vol12TB"))   ' added last, listed first
    End Sub

    <Fact>
    Public Sub Questionnaire_ImportReadsNamedAnswers()
        Dim wb As HSSFWorkbook
        ' The questionnaire template is read from the plug-in folder's DocumentTemplates.
        Using s = File.OpenRead(ASPEN_Util.GetPluginDirectory().Replace("\", "/") & "/DocumentTemplates/RDS+ Discovery Questionnaire.xls")
            wb = New HSSFWorkbook(s)
        End Using
        ' Zero-based row 1, column 2 is cell C2 of Site Info; the last assertion expects this
        ' value under the tag _Site_Name.
        wb.GetSheet("Site Info").GetRow(1).GetCell(2).SetCellValue("Main office")
        ' A multi-cell name with a single underscore has no sheet/key pair; it is passed over.
        Dim notes = wb.CreateName()
        ' The extra name covers C2:C3, two cells, and its name has a single leading underscore.
        notes.NameName = "_Notes"
        notes.RefersToFormula = "'Site Info'!$C$2:$C$3"
        Dim answered = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".xls")
        Using s = File.Create(answered)
            wb.Write(s)
        End Using
        ' Mono's file dialog starts in the folder it last used; one since deleted (another checkout's) sends it to a
        ' Desktop folder that may not exist, behind a message box.
        GetType(Form).Assembly.GetType("System.Windows.Forms.MWFConfig").GetMethod("SetValue").Invoke(Nothing, {"FileDialog", "LastFolder", Path.GetTempPath()})
        ' ImportQuestionaire is a non-public Shared method, reached by reflection.
        Dim import = GetType(Plugin_RDS_Questionaire.frmStart).Assembly.GetType("Plugin_RDS_Questionaire.ReadQuestionaire").GetMethod("ImportQuestionaire", BindingFlags.NonPublic Or BindingFlags.Static)
        Dim seen = WithDialogs(Sub() import.Invoke(Nothing, {project}),
                               Sub(d)
                                   ' The dialog's controls are flattened, because the file name
                                   ' box and the Open button sit in nested containers.
                                   Dim all = AllControls(d).ToList()
                                   ' Any modal form with a button labelled Open is taken as the
                                   ' file dialog; every other modal form is closed with OK.
                                   If all.OfType(Of Button).Any(Function(x) x.Text = "Open") Then        ' Mono's open-file dialog
                                       ' The first empty combo box is taken as the file name box,
                                       ' and the answered workbook's path is typed into it.
                                       all.OfType(Of ComboBox).First(Function(x) x.Text = "").Text = answered
                                       all.OfType(Of Button).First(Function(x) x.Text = "Open").PerformClick()
                                   Else
                                       d.DialogResult = DialogResult.OK
                                   End If
                               End Sub)
        File.Delete(answered)
        Assert.Equal(2, seen.Count)                              ' the file dialog and the completion box
        ' Single throws if the import left no row or several rows with that tag, so it also checks
        ' that _Site_Name is not duplicated.
        Assert.Equal("Main office", project.FilerDS.RDS_Questionaire.Select("Tag = '_Site_Name'").Cast(Of FilerDataSet.RDS_QuestionaireRow).Single().Value)
    End Sub

    ''' <summary>
    ''' The walk is depth-first, yielding each control before the controls it contains.
    ''' </summary>
    Private Shared Iterator Function AllControls(c As Control) As IEnumerable(Of Control)
        For Each x As Control In c.Controls
            Yield x
            For Each y In AllControls(x)
                Yield y
            Next
        Next
    End Function
End Class
