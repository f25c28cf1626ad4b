' Tests the Storage Design Studio plug-in through its project form: saving and reopening, space
' calculation, error checks, CLI scripts, copying to My Portfolio and reopening from it, Excel
' import, and e-mail export. Most tests build a design with NewDesign, then call the form's
' commands while the timer from AnswerDialogs closes every modal box and records its title and
' type name. Owner is a RealProxy for ISynergyPluginOwner: it returns profile defaults, answers
' True to Boolean calls, and keeps the root node passed to copyDataToMyPortfolio for the portfolio
' test. Each test instance writes under its own temp folder, set as OutputPath in the constructor.
Imports System.IO
Imports System.Reflection
Imports System.Runtime.Remoting.Messaging
Imports CalreRix
Imports com.galdalor.pelnevan.synergy.pluginAPI
Imports StorageDesignStudio

' Storage Design Studio (037 CalreRix with its plug-in, 007 error check, 022 CLI output).
<Collection("Storage Design Studio")>
Public Class SdsTests

    ' Host stand-in: profile reads answer their default, copies to My Portfolio are kept.
    Private Class Owner
        Inherits System.Runtime.Remoting.Proxies.RealProxy
        ''' <summary>
        ''' Copied stays Nothing until copyDataToMyPortfolio is called, and each later call replaces
        ''' it.
        ''' </summary>
        Public Copied As MyPortfolioDataRootNode
        Public Sub New()
            MyBase.New(GetType(ISynergyPluginOwner))
        End Sub
        Public Overrides Function Invoke(msg As IMessage) As IMessage
            Dim c = CType(msg, IMethodCallMessage)
            Dim ret As Object = Nothing
            If c.MethodName.StartsWith("getProfile") Then ret = c.Args(2)
            If c.MethodName = "copyDataToMyPortfolio" Then Copied = CType(c.Args(0), MyPortfolioDataRootNode)
            ' This check comes last, so any Boolean call, including a Boolean getProfile, returns
            ' True.
            If CType(c.MethodBase, MethodInfo).ReturnType Is GetType(Boolean) Then ret = True
            Return New ReturnMessage(ret, Nothing, 0, Nothing, c)
        End Function
    End Class

    ''' <summary>
    ''' The owner is kept in a field so a test can read the node it recorded.
    ''' </summary>
    Private ReadOnly host As New Owner()
    Private ReadOnly plugin As New StorageDesignStudioPlugin()
    Private ReadOnly outDir As String = Path.Combine(Path.GetTempPath(), "sds" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        plugin.startPlugin(CType(host.GetTransparentProxy(), ISynergyPluginOwner))
        SDS_Globals.ASPEN_Settings("OutputPath") = outDir.Replace("/", "\")
    End Sub

    ' Closes every modal box the code opens (its MsgBoxes and the ExceptionDialog), noting their text.
    Private Shared Function AnswerDialogs(seen As List(Of String)) As Timer
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                   ' Each box adds two entries, its title and then its type name,
                                   ' so tests can look for either one.
                                   If f.Modal Then seen.Add(f.Text) : seen.Add(f.GetType().Name) : f.DialogResult = DialogResult.OK
                               Next
                           End Sub
        t.Start()
        ' The timer is returned already running, and the caller must stop it when the calls under
        ' test return.
        Return t
    End Function

    ' Acme/Lab: one FAS3070 pair member fas1 with a 14-disk RAID-DP aggregate, a volume, a qtree and a LUN.
    Private Function NewDesign(Optional volGB As Integer = 100) As frmSDSProject
        Dim f As New frmSDSProject(plugin, Nothing)
        f.NewProject("Acme", "Lab")
        Dim ds As FilerDataSet = f.project.FilerDS
        Dim ss = ds.StorageSystem.NewStorageSystemRow()
        ss.ClusterName = "fas1" : ss.Model = "FAS3070" : ss.ONTAPVersion = "7.3" : ss.Clustered = False
        ds.StorageSystem.AddStorageSystemRow(ss)
        Dim fr = ds.Filer.NewFilerRow()
        fr.ClusterID = ss.ClusterID : fr.Hostname = "fas1" : fr.Model = "FAS3070" : fr.ONTAPVersion = "7.3" : fr.CFMode = "single_image"
        ds.Filer.AddFilerRow(fr)
        ' The primary controller is set only after the filer row is added, once its FilerID is
        ' known.
        ss.PrimaryFilerID = fr.FilerID
        Dim ag = ds.Aggregate.NewAggregateRow()
        ag.FilerID = fr.FilerID : ag.Name = "aggr1" : ag.Disks = 14 : ag.DiskType = "300FC15K" : ag.RAIDType = "RAID-DP"
        ag.RGSize = 16 : ag.SnapReserve = 5 : ag.SyncMirrored = False : ag.RootAggr = False : ag.ExistingObject = False : ag.AdvRGLayout = False
        ds.Aggregate.AddAggregateRow(ag)
        Dim v = ds.FlexVol.NewFlexVolRow()
        ' volGB defaults to 100; passing 10000 overfills the 14-disk aggregate, as the error check
        ' test does.
        v.FilerID = fr.FilerID : v.AggregateID = ag.AggregateID : v.Name = "vol1" : v.Size = volGB : v.Unit = "GB" : v.Guarantee = "volume" : v.AutoSize = False
        ds.FlexVol.AddFlexVolRow(v)
        Dim q = ds.Qtree.NewQtreeRow()
        q.FilerID = fr.FilerID : q.VolumeID = v.FlexVolID : q.Name = "q1"
        ds.Qtree.AddQtreeRow(q)
        Dim l = ds.LUN.NewLUNRow()
        ' MappedTo "ig1" and ID 3 become the tail " ig1 3" of the lun map line in the CLI script.
        l.FilerID = fr.FilerID : l.VolumeID = v.FlexVolID : l.Name = "lun1" : l.Size = 10 : l.PresetValue = "iGroup" : l.MappedTo = "ig1" : l.ID = 3
        ds.LUN.AddLUNRow(l)
        Return f
    End Function

    <Fact>
    Public Sub NewProject_SavedAndReopened_BackupGoesToItsOwnFolder()
        Dim f = NewDesign()
        ' An older project's raid group without disk rows.
        Dim rg = f.project.FilerDS.RaidGroup.NewRaidGroupRow()
        ' The raid group row gets only its aggregate and size, with no disk rows.
        rg.AggregateID = f.project.FilerDS.Aggregate(0).AggregateID : rg.RGSize = 16
        f.project.FilerDS.RaidGroup.AddRaidGroupRow(rg)
        f.SaveProject()
        Dim g As New frmSDSProject(plugin, Nothing)
        g.OpenProject(f.projectFile)
        Assert.Equal("Lab", g.project.projectName)
        Assert.Equal("aggr1", g.project.FilerDS.Aggregate(0).Name)
        ' Loading rewrites the file and keeps the old one under the loaded project's RecentSaveFiles.
        Assert.Single(Directory.GetFiles(Path.Combine(outDir, "Acme", "Lab", "RecentSaveFiles"), "Acme_Lab_*.bak.ads"))
        ' Saving again at once (its backup falls in the same second) still saves.
        g.project.FilerDS.Aggregate(0).Name = "aggr2"
        ' The second save writes to the same project file that is read back below.
        g.SaveProject()
        Dim back As New FilerDataSet()
        ' The file is read back with a new dataset rather than through the form, so the check
        ' covers what was written to disk.
        back.ReadXml(f.projectFile)
        Assert.Equal("aggr2", back.Aggregate(0).Name)
        ' The aggregate's groups were built once, and opening again adds none.
        Dim h As New frmSDSProject(plugin, Nothing)
        h.OpenProject(f.projectFile)
        Assert.Equal(2, h.project.FilerDS.RaidGroup.Count)
    End Sub

    <Fact>
    Public Sub SpaceCalculator_AggregateUsableSizeFromCatalogueDrives()
        Dim f = NewDesign()
        ' 14 disks RAID-DP: 12 data disks of 278,528 MB right-sized, less WAFL and snap reserves.
        Dim usable As ULong = New SpaceCalculator(f.project.FilerDS).AggrUsableSize(f.project.FilerDS.Aggregate(0))
        ' 12 × 278,528 = 3,342,336 MB is the upper bound; 80 % of it, 2,673,868.8, becomes
        ' 2,673,869 after CULng, which is the lower bound.
        Assert.InRange(usable, CULng(12 * 278528 * 0.8), CULng(12 * 278528))
        ' 28 disks in KB pass 2^32.
        f.project.FilerDS.Aggregate(0).Disks = 28
        ' 28 × 278,528 MB × 1,024 is about 7.99 billion KB before any reserve, beyond
        ' UInteger.MaxValue (4,294,967,295).
        Assert.True(New SpaceCalculator(f.project.FilerDS).AggrUsableSize(f.project.FilerDS.Aggregate(0), "KB") > UInteger.MaxValue)
    End Sub

    <Fact>
    Public Sub ErrorCheck_FindsOverfullAggregate()
        ' A 10,000 GB volume is far larger than the aggregate, whose 12 data disks hold about 3.3
        ' TB.
        Dim f = NewDesign(volGB:=10000)
        Dim seen As New List(Of String)
        Dim t = AnswerDialogs(seen)
        f.CheckErrors()
        t.Stop()
        ' Only rows marked as errors are kept, and their descriptions are compared as text.
        Dim errs = f.project.ErrDS.List.Select("ErrorWarning = 'Error'").Select(Function(r) CStr(r("Description"))).ToList()
        Assert.Contains("Aggregate aggr1 100+% full.", errs)
        ' The error check reports through ErrDS and opens no modal box.
        Assert.Empty(seen)
    End Sub

    <Fact>
    Public Sub ErrorCheck_SpareMinimumGrowsWithDisksAndASlotRangeInsideAnotherCollides()
        ' The spare minimum never drops as disks are added: 184 needs no fewer than 183.
        Assert.True(ASPEN_Util.getNumberOfSpareDisks(184) >= ASPEN_Util.getNumberOfSpareDisks(183))
        ' A 4-unit shelf at slot 10 covers the 1-unit controller at slot 11.
        Assert.True(ASPEN_Util.CabinetCollision("1", 10, 4, "1", 11, 1))
    End Sub

    <Fact>
    Public Sub CliOutput_WritesControllerScript()
        Dim f = NewDesign()
        Dim seen As New List(Of String)
        Dim t = AnswerDialogs(seen)
        ' fas2 holds the DR copy of fas1's vfiler vf1.
        Dim ds = f.project.FilerDS
        Dim fas2 = ds.Filer.NewFilerRow()
        fas2.ClusterID = ds.StorageSystem(0).ClusterID : fas2.Hostname = "fas2" : fas2.Model = "FAS3070" : fas2.ONTAPVersion = "7.3" : fas2.CFMode = "single_image"
        ds.Filer.AddFilerRow(fas2)
        ' The default IP space row is created inline. The returned row is then passed as the last
        ' argument of fas2's row, which links fas2's copy to it.
        Dim vf1 = ds.MultiStore.AddMultiStoreRow(ds.Filer(0), "vf1", ds.IPSpace.AddIPSpaceRow("default-ipspace", ds.Filer(0), "", ""), "192.0.2.5", "e0a", ds.FlexVol(0), True, True, False, False, False, False, False, Nothing)
        ds.MultiStore.AddMultiStoreRow(fas2, "vf1", Nothing, "", "", Nothing, True, True, False, False, False, False, True, vf1)
        ' Scripts are written for each controller as a file named hostname_cmds.txt.
        f.WriteCLIScripts()
        t.Stop()
        Assert.Contains("vfiler dr configure vf1@fas1", File.ReadAllLines(Path.Combine(outDir, "Acme", "Lab", "CLI Scripts", "fas2_cmds.txt")))
        Dim lines = File.ReadAllLines(Path.Combine(outDir, "Acme", "Lab", "CLI Scripts", "fas1_cmds.txt"))
        Assert.Contains("aggr create aggr1 -t raid_dp -r 16 14", lines)
        Assert.Contains("snap reserve -A aggr1 5", lines)
        Assert.Contains("fcp set cfmode single_image", lines)
        Assert.Contains("qtree create /vol/vol1/q1", lines)
        ' vol1 holds a LUN, so its volume options turn create_ucode on.
        Assert.Contains("vol options vol1 create_ucode on", lines)
        ' The LUN's own mapping is written even with no further iGroup mappings.
        Assert.Contains(lines, Function(s) s.StartsWith("lun map /vol/vol1/") AndAlso s.EndsWith(" ig1 3"))
        ' The Validate Output box appeared during the run; seen holds box titles and type names.
        Assert.Contains("Validate Output", seen)
    End Sub
    <Fact>
    Public Sub MyPortfolioCopy_Reopens_AndItsModelStartsAProjectAsAnAsup()
        Dim seen As New List(Of String)
        Dim t = AnswerDialogs(seen)
        Dim f As New frmSDSProject(plugin, Nothing)
        f.NewProject("Acme", "Lab")
        ' ImportWorkbook fills the template into a temp file, and the import reads it into the new
        ' project.
        f.ImportFromExcel(ImportWorkbook())
        ' The copy goes to the owner's copyDataToMyPortfolio, which stores the node in
        ' host.Copied.
        f.CopyToMyPortfolio()
        ' Opening the recorded node makes a new project form from the copy.
        Dim g = CType(plugin.openNewForm(host.Copied), frmSDSProject)
        Assert.Equal("Acme", g.project.customerName)
        Assert.Equal("vol1", g.project.FilerDS.FlexVol(0).Name)
        ' Another plug-in's node holding only the portable model (as an ASUP import leaves it).
        Dim asup As MyPortfolioDataRootNode = MyPortfolioNodeFactory.Instance.createDataRootNode(plugin)
        ' The new node gets only the portable model and a label, not the project data.
        asup.Model = host.Copied.Model : asup.Label = "fas1"
        Assert.True(plugin.canHandleMyPortfolioData(asup))
        Dim h As New frmSDSProject(plugin, asup)
        Assert.Equal("fas1", h.project.FilerDS.Filer(0).Hostname)
        Assert.Equal("aggr1", h.project.FilerDS.Aggregate(0).Name)
        t.Stop()
        ' The volume keeps its size and snap reserve through the portable model (bytes, percent).
        Dim vol1 = h.project.FilerDS.FlexVol.Cast(Of FilerDataSet.FlexVolRow)().Single(Function(v) v.Name = "vol1")
        ' The workbook gave vol1 500 GB and 20 % snap reserve; after the trip the reserve reads
        ' back as the fraction 0.2.
        Assert.Equal("500 GB", vol1.Size & " " & vol1.Unit)
        ' The reserve is compared to three decimal places.
        Assert.Equal(0.2, CDbl(vol1.SnapReserve), 3)
    End Sub
    ' Fills the shipped import workbook (headers in row 2 from column B) with a FAS3070 pair fas1/fas2.
    Private Function ImportWorkbook() As String
        Dim wb As New NPOI.HSSF.UserModel.HSSFWorkbook(File.OpenRead(Path.Combine(Path.GetDirectoryName(GetType(SdsTests).Assembly.Location), "DocumentTemplates", "SDSImportWorkbook_Template.xls")))
        ' Each string is one sheet row whose fields are split on "|".
        Dim rows As New Dictionary(Of String, String()) From {
            {"Controller", {"fas1|fas2|FAS3070|7.3"}},
            {"Aggregate", {"fas1|aggr1|14|300FC15K|RAID-DP|16|5||N", "fas2|aggr2|8|300FC15K|RAID-DP|16|5||N"}},
            {"Flexvol", {"fas1|aggr1|vol1|500|GB|20|100|unix", "fas2|aggr2|vol2|200|GB|20|100|ntfs"}},
            {"Qtree", {"fas1|vol1|q1|unix"}},
            {"LUN", {"fas2|vol2||lun1|50|GB|windows"}}}
        For Each kv In rows
            For i As Integer = 0 To kv.Value.Length - 1
                ' Zero-based index 2 is the third sheet row, the one after the header row, and
                ' later entries go in the rows below.
                Dim r = wb.GetSheet(kv.Key).CreateRow(2 + i)
                Dim cells = kv.Value(i).Split("|"c)
                For c As Integer = 0 To cells.Length - 1
                    ' Field c goes to column c + 1, so data starts in column B. Empty fields get
                    ' no cell, so the LUN row's blank qtree puts lun1 directly in vol2.
                    If cells(c) <> "" Then r.CreateCell(c + 1).SetCellValue(cells(c))
                Next
            Next
        Next
        Dim xls As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".xls")
        ' The workbook is written to a new temp file whose path the caller imports.
        Using fs = File.Create(xls) : wb.Write(fs) : End Using
        Return xls
    End Function

    <Fact>
    Public Sub ExcelImport_BuildsTheDesign()
        Dim f As New frmSDSProject(plugin, Nothing)
        f.NewProject("Acme", "Lab")
        Dim seen As New List(Of String)
        Dim t = AnswerDialogs(seen)
        f.ImportFromExcel(ImportWorkbook())
        ' The error check and the CLI scripts run on the imported design as it stands.
        f.CheckErrors()
        f.WriteCLIScripts()
        t.Stop()
        Dim fas2 = File.ReadAllLines(Path.Combine(outDir, "Acme", "Lab", "CLI Scripts", "fas2_cmds.txt"))
        Assert.Contains(fas2, Function(l) l.StartsWith("vol create vol2 "))
        Assert.Contains(fas2, Function(l) l.StartsWith("lun create ") AndAlso l.Contains("/vol/vol2/lun1"))
        ' Because type names are recorded too, this checks that no ExceptionDialog appeared in any
        ' step.
        Assert.DoesNotContain("ExceptionDialog", seen)
        Dim ds = f.project.FilerDS
        Assert.Equal({"fas1", "fas2"}, ds.Filer.Cast(Of FilerDataSet.FilerRow)().Select(Function(r) r.Hostname).OrderBy(Function(h) h).ToArray())
        Assert.Equal(2, ds.Aggregate.Count)
        ' The qtree's path is built from its volume and qtree names.
        Assert.Equal("/vol/vol1/q1", ds.Qtree(0).expPath)
        Assert.Equal("lun1", ds.LUN(0).Name)
        Assert.Contains("Excel Import Completed", seen)
    End Sub
    <Fact>
    Public Sub Email_WritesTheProjectToAttach()
        Dim f = NewDesign()
        Dim seen As New List(Of String)
        Dim t = AnswerDialogs(seen)
        ' The project file goes to outDir's TempOutput folder as customer_project.ads, which is
        ' read back below.
        f.EmailProject()
        t.Stop()
        Dim sent As New FilerDataSet()
        sent.ReadXml(Path.Combine(outDir, "TempOutput", "Acme_Lab.ads"))
        Assert.Equal("lun1", sent.LUN(0).Name)
    End Sub
End Class
