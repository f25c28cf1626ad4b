Imports CalreRix.SDS_Globals
Imports CalreRix
Imports System.IO.File
Imports System
Imports System.IO
Imports System.Windows.Forms
Imports Aspose.Words
Imports Aspose.Words.DocumentBase
Imports Aspose.Words.Document
Imports Aspose.Words.Tables
Imports Aspose.Words.Markup
Imports Aspose.Words.Fields
Imports Aspose.Words.Properties


''' <summary>
''' Module-level state is shared by every caller. Inside OpenAndPopulateTemplate the project
''' parameter shadows the project field, and IsSorted decides whether AddViews orders the temporary
''' tables it builds.
''' </summary>
Public Module ModularWord

#Region "********Auxiliary Subroutines***********"
    Public project As SDSProject
    ''' <summary>
    ''' When True, AddViews passes sort strings so the derived tables come out ordered by controller
    ''' and name. When False most views keep source order, but SDW_LUN and SDW_Cluster_LUN are still
    ''' sorted by expFullPath.
    ''' </summary>
    Public IsSorted As Boolean = False

    ''' <summary>
    ''' Writes project fields and answered questionnaire entries into the document's custom
    ''' properties, so they are in place before OpenAndPopulateTemplate calls UpdateFields.
    ''' </summary>
    Public Sub PopulateCustomProperties(ByVal doc As Document, ByVal fds As FilerDataSet)
        Dim props As CustomDocumentProperties = doc.CustomDocumentProperties
        Dim prjRow As FilerDataSet.ProjectRow
        ' Exactly one project row is required; zero rows and several rows both throw.
        If fds.Project.Rows.Count <> 1 Then Throw New Exception("Project table does not have any data.")
        prjRow = fds.Project.Rows(0)
        SetCustomPropertiesValue(props, "_CustomerName", prjRow.CompanyName)
        SetCustomPropertiesValue(props, "_Customer_Location", prjRow.CompanyAddress)
        SetCustomPropertiesValue(props, "_ProjectName", prjRow.ProjectName)
        ' Author is written to the custom properties here, not to the built-in document
        ' properties.
        SetCustomPropertiesValue(props, "Author", prjRow.ConsultantName)
        SetCustomPropertiesValue(props, "_ConsultantName", prjRow.ConsultantName)
        SetCustomPropertiesValue(props, "_DocumentVersion", "1.0")
        SetCustomPropertiesValue(props, "_EngagementSummary", prjRow.EngagementSummary)

        Dim Q_Row As FilerDataSet.RDS_QuestionaireRow
        ' Rows whose Value is null are skipped, so that property keeps whatever the template
        ' already held. A Tag equal to an earlier name such as _ProjectName overwrites it, because
        ' the later write wins.
        For Each Q_Row In fds.RDS_Questionaire
            If Not Q_Row.IsValueNull Then SetCustomPropertiesValue(props, Q_Row.Tag, Q_Row.Value)
        Next
    End Sub

    ''' <summary>
    ''' Builds the whole report in a fixed order: add derived tables, merge and append each module
    ''' in list order, fill properties, update fields, drop empty table bookmarks, save, then open
    ''' the folder. The returned milliseconds include time spent in message boxes and the save
    ''' dialog, because the stopwatch keeps running until the return.
    ''' </summary>
    Public Function OpenAndPopulateTemplate(ByVal project As SDSProject, ByVal ModuleDocList As List(Of String)) As Long

        'Copy template to output directory, populate custom properties, and run mail merge, open result.

        Dim fds As FilerDataSet = project.FilerDS
        Dim prjRow As FilerDataSet.ProjectRow
        Dim sw As Stopwatch = New Stopwatch()
        Dim OutputDirectory As String
        Dim OutputFile As String

        Try
            ' Must run before any merge so that ExecuteWithRegions can find the derived tables by
            ' name. The Finally block removes them again even when a step fails.
            AddViews(fds)
            Dim unknown As Long
            Dim total As Long = 0
            Dim reportFolder As String = ASPEN_Util.GetPluginDirectory & "\DocumentModules"

            ' The same single-row check runs here, so a bad project fails before any template is
            ' opened.
            If fds.Project.Rows.Count <> 1 Then Throw New Exception("Project table does not have any data.")
            prjRow = fds.Project.Rows(0)
            sw.Start()

            total = 0
            unknown = 0

            ' Starts as Nothing and is passed ByRef, so the first merged module becomes the base
            ' document. With an empty ModuleDocList it stays Nothing, and the property step then
            ' raises an exception that the general handler reports.
            Dim BigDocument As Document = Nothing

            For Each ModuleDoc In ModuleDocList
                ' Each entry is a template path. Each module is merged on its own against the
                ' whole dataset before it is appended.
                Dim doc As Document = New Document(ModuleDoc)
                doc.MailMerge.ExecuteWithRegions(fds)
                AppendDocument(BigDocument, doc)
            Next

            ' The folder comes from the customer and project names plus a Word Doc subfolder. The
            ' file name is fixed, so every run targets the same file.
            OutputDirectory = ASPEN_Util.GenerateSaveDirStandAlone(project.customerName, project.projectName) & "Word Doc\"
            OutputFile = OutputDirectory & "RDSPlus_Doc.doc"
            If Directory.Exists(OutputDirectory) = False Then
                Directory.CreateDirectory(OutputDirectory)
            End If

            PopulateCustomProperties(BigDocument, fds)

            ' Runs after the properties are written, so property fields show the new values.
            BigDocument.Range.UpdateFields()

            ' Runs before RemoveViews, so the derived tables still exist for the bookmark name
            ' checks, and before saving, so removed regions never reach the file.
            CycleBookmarks(BigDocument, fds)

            ' Shown before the save, so the reported time excludes saving. The folder it names can
            ' differ from the final one if the user picks another location.
            MsgBox("The Word Document Output has completed." & vbLf & "Time: " & sw.ElapsedMilliseconds / 1000 & " seconds." & vbLf & "Output is in: " & OutputDirectory)

            ' An existing file brings up a Yes/No prompt, and No opens a save dialog. If that
            ' dialog is cancelled, nothing is saved, yet Explorer still opens the default folder.
            If File.Exists(OutputFile) Then
                If MsgBox("This folder already contains a file named RDSPlus_Doc.doc." & vbCrLf & "Would you like to replace the existing file", MsgBoxStyle.YesNo, "Confirm file replace") = vbYes Then
                    BigDocument.Save(OutputFile)
                Else
                    Dim Dialog As New SaveFileDialog
                    Dialog.FileName = "RDSPlus_Doc.doc"
                    Dialog.Filter = "Word document (*.doc)|*.doc"
                    If Dialog.ShowDialog() = DialogResult.OK Then
                        BigDocument.Save(Dialog.FileName)
                        ' The folder opened afterwards follows the chosen path, cut at its last
                        ' backslash.
                        OutputDirectory = Dialog.FileName.Substring(0, Dialog.FileName.LastIndexOf("\"))
                    End If
                End If
            Else
                BigDocument.Save(OutputFile)
            End If

            Try
                Process.Start("explorer.exe", OutputDirectory)
            Catch noExplorer As System.ComponentModel.Win32Exception
                ' No explorer.exe here (Mono on Linux): the document is saved, the folder is not shown.
            End Try
        Catch ex As IO.IOException
            ' Any IOException raised inside the Try gets this message, including one from creating
            ' the folder.
            MsgBox("Cannot save document because another process (probably Microsoft Word) already has this file open.", MsgBoxStyle.Exclamation, "Output Error")
        Catch ex As Exception
            'General Errors.
            ASPEN_Util.HandleEx(ex, True)
        Finally
            ' Runs on success and on every handled failure, so the project's dataset never keeps
            ' the temporary tables.
            RemoveViews(fds)
        End Try

        ' Returns zero if an exception happened before sw.Start.
        Return sw.ElapsedMilliseconds

    End Function

    ''' <summary>
    ''' Bookmarks whose names start with an underscore are skipped. A bookmark named after a dataset
    ''' table with no rows is passed to Bookmarks.RemoveBookmarkWithContent. Bookmarks that match no
    ''' table stay as they are.
    ''' </summary>
    Public Sub CycleBookmarks(ByVal myDoc As Document, fds As FilerDataSet)
        'Check for empty bookmarks (tables/images) and remove them

        For Each myMark As Bookmark In myDoc.Range.Bookmarks
            If Left(myMark.Name, 1) = "_" Then
                'Do nothing - this is a property
            ElseIf fds.Tables(myMark.Name) IsNot Nothing Then
                'We have a table - no sense going farther
                If fds.Tables(myMark.Name).Rows.Count = 0 Then
                    'No rows, remove the bookmark
                    Bookmarks.RemoveBookmarkWithContent(myMark)
                End If
            End If
        Next
    End Sub


    Public Sub SetCustomPropertiesValue(ByVal props As CustomDocumentProperties, ByVal name As String, ByVal value As String)
        ' A null value is stored as an empty string. An existing property of that name is
        ' overwritten, and otherwise a new string property is added.
        If value Is Nothing Then value = ""
        If props.Contains(name) Then
            props(name).Value = value
        Else
            props.Add(name, value)
        End If
    End Sub

    'This method shouldn't be needed but I couldn't figure out 
    'how to make it acceptable. I'm leaving it in this library
    'for future teams to explore and figure out.
    Public Sub AddCustomPropertiesValue(ByVal props As CustomDocumentProperties, ByVal name As String, ByVal value As String)
        ' Unlike SetCustomPropertiesValue, a null value is passed through unchanged.
        If props.Contains(name) Then
            props(name).Value = value
        Else
            props.Add(name, value)
        End If
    End Sub

    ''' <summary>
    ''' destDoc is ByRef so the first call can replace a Nothing destination with the source
    ''' document itself. Later calls import the source's sections into it.
    ''' </summary>
    Public Sub AppendDocument(ByRef destDoc As Document, ByVal srcDoc As Document)

        'Merge first and last paragraph in order to continue
        'text under column.  this was needed to allow for
        'mutliple pages to be referenced in the table of contents.
        'Code is by Aspose after email complaining of a problem
        'with the appendDocument method.

        If destDoc Is Nothing Then
            destDoc = srcDoc
        Else

            'If we are importing the LastPage document, just add the section
            Dim b As Boolean = srcDoc.OriginalFileName.EndsWith("_Last_Page.doc")

            ' A source whose original file name ends with _Last_Page.doc adds only its first
            ' section, imported with no explicit format mode, so any further sections of that file
            ' are not added.
            If b Then
                Dim destSection As Section = destDoc.ImportNode(srcDoc.Sections(0), True)
                destDoc.AppendChild(destSection)
            Else

                'Otherwise, we are merging an inserted report, so do it the hard way
                For Each srcSection As Section In srcDoc.Sections
                    ' UseDestinationStyles maps source styles onto same-named styles in the
                    ' destination. Appended modules therefore follow the style set of the first
                    ' module.
                    Dim destSection As Section = destDoc.ImportNode(srcSection, True, ImportFormatMode.UseDestinationStyles)

                    'Merge the first paragraph of the current section with the
                    'last paragraph of destination document before appending content.
                    'Note: This operation will apply style and list formatting of the destination
                    'last paragraph to the merged paragraph.
                    If (srcSection.Equals(srcDoc.FirstSection)) Then
                        ' The clone and the destination's last paragraph are both taken before
                        ' AppendContent changes which paragraph is last.
                        Dim mergeSourceParagraph As Paragraph = destSection.Body.FirstParagraph.Clone(True)
                        Dim mergeDestinationParagraph As Paragraph = destDoc.LastSection.Body.LastParagraph
                        destSection.Body.FirstParagraph.Remove()

                        'Append the content of the section to the destination document.
                        destDoc.LastSection.AppendContent(destSection)

                        'Migrate inline nodes from the cloned first paragraph to the end
                        'of the destination paragraph.
                        'Note: A paragraph only consists of run nodes as well as bookmarks, etc.
                        While mergeSourceParagraph.HasChildNodes
                            mergeDestinationParagraph.AppendChild(mergeSourceParagraph.FirstChild)
                        End While

                    Else
                        ' Later sections of the same source are appended as separate sections
                        ' rather than merged into the last one.
                        destDoc.AppendChild(destSection)
                    End If
                Next srcSection
            End If

        End If
    End Sub

#Region "Overriding and Changing Data Sets"

#Region "Add and Rmeove Views"
    ''' <summary>
    ''' Creates the temporary tables the templates merge against. MakeView makes filtered or sorted
    ''' copies, MakeViewByApplication makes per-application LUN and FlexVol subsets, and some copies
    ''' get text columns built from child rows. Calling it again before RemoveViews would try to add
    ''' table names that already exist.
    ''' </summary>
    Public Sub AddViews(ByVal FilerDS As FilerDataSet)

        'Insert Overriding views here
        Dim DBHelp As New DBHelper(FilerDS)

        If IsSorted Then
            MakeView(FilerDS, FilerDS.FlexVol, "", "FlexVolView", "expController, expAggregate, Name")
            MakeView(FilerDS, FilerDS.Qtree, "", "QTreeView", "expController, expVolume, Name")
            MakeView(FilerDS, FilerDS.NetworkInterface, "", "NetworkInterfaceView", "expController, Name")
            MakeView(FilerDS, FilerDS.VIF, "", "VIFView", "expController, Name")
        Else
            MakeView(FilerDS, FilerDS.FlexVol, "", "FlexVolView")
            MakeView(FilerDS, FilerDS.Qtree, "", "QTreeView")
            MakeView(FilerDS, FilerDS.NetworkInterface, "", "NetworkInterfaceView")
            MakeView(FilerDS, FilerDS.VIF, "", "VIFView")
        End If

        If IsSorted Then
            ' LUNs are split by PresetValue, so a LUN with any other preset appears in none of
            ' these four tables.
            MakeView(FilerDS, FilerDS.LUN, "PresetValue = 'SDW'", "SDW_LUN", "expController, expFlexVol, expQTree, Name")
            MakeView(FilerDS, FilerDS.LUN, "PresetValue = 'iGroup'", "iGroup_LUN", "expController, expFullPath")
            MakeView(FilerDS, FilerDS.LUN, "PresetValue = 'SDU'", "SDU_LUN", "expController, expFlexVol, expQTree, Name")
            MakeView(FilerDS, FilerDS.LUN, "PresetValue = 'SDW_Cluster'", "SDW_Cluster_LUN", "expController, expFlexVol, expQTree, Name")
        Else
            MakeView(FilerDS, FilerDS.LUN, "PresetValue = 'SDW'", "SDW_LUN", "expFullPath")
            MakeView(FilerDS, FilerDS.LUN, "PresetValue = 'iGroup'", "iGroup_LUN")
            MakeView(FilerDS, FilerDS.LUN, "PresetValue = 'SDU'", "SDU_LUN")
            MakeView(FilerDS, FilerDS.LUN, "PresetValue = 'SDW_Cluster'", "SDW_Cluster_LUN", "expFullPath")
        End If

        ' Every FC port in target mode appears in both FCPort and FCPortTarget.
        MakeView(FilerDS, FilerDS.FilerPort, "PortType = 'FC'", "FCPort")
        MakeView(FilerDS, FilerDS.FilerPort, "PortType = 'FC' AND PortMode = 'Target'", "FCPortTarget")
        MakeView(FilerDS, FilerDS.Aggregate, "SyncMirrored = True", "AggregateMirrored")
        MakeView(FilerDS, FilerDS.StorageSystem, "FabricMetroCluster = True", "FMCSystems")

        ' Exact matching keeps the plain Exchange view from also taking Exchange CCR and Exchange
        ' LCR, which '%Exchange%' would match. SQLServer, VMWare and Oracle use the
        ' containing-text match.
        MakeViewByApplication(FilerDS, FilerDS.LUN, "Exchange", "Exchange_LUNs", False)
        MakeViewByApplication(FilerDS, FilerDS.LUN, "Exchange CCR", "ExchangeCCR_LUNs", False)
        MakeViewByApplication(FilerDS, FilerDS.LUN, "Exchange LCR", "ExchangeLCR_LUNs", False)
        MakeViewByApplication(FilerDS, FilerDS.LUN, "SQLServer", "SQLServer_LUNs")
        MakeViewByApplication(FilerDS, FilerDS.LUN, "VMWare", "VMWare_LUNs")
        MakeViewByApplication(FilerDS, FilerDS.LUN, "Oracle", "Oracle_LUNs")

        MakeViewByApplication(FilerDS, FilerDS.FlexVol, "Exchange", "Exchange_FlexVol", False)
        MakeViewByApplication(FilerDS, FilerDS.FlexVol, "Exchange CCR", "ExchangeCCR_FlexVol", False)
        MakeViewByApplication(FilerDS, FilerDS.FlexVol, "Exchange LCR", "ExchangeLCR_FlexVol", False)
        MakeViewByApplication(FilerDS, FilerDS.FlexVol, "SQLServer", "SQLServer_FlexVol")
        MakeViewByApplication(FilerDS, FilerDS.FlexVol, "VMWare", "VMWare_FlexVol")
        MakeViewByApplication(FilerDS, FilerDS.FlexVol, "Oracle", "Oracle_FlexVol")

        Dim totalrows As Long

        ' RawSize is recomputed on the source DiskAllocation rows, and AcceptChanges keeps these
        ' edits from showing as pending changes. RemoveViews does not undo them.
        For Each DiskAllocationRow As FilerDataSet.DiskAllocationRow In FilerDS.DiskAllocation
            DiskAllocationRow.RawSize = CStr(WAFL.CalculateRAWGBSize(DiskAllocationRow.DisksAssigned, DiskAllocationRow.DiskType, FilerDS))
            DiskAllocationRow.AcceptChanges()
        Next

        If IsSorted Then
            ' Rows with zero DisksAllocated are left out of DiskAllocation2.
            MakeView(FilerDS, FilerDS.DiskAllocation, "DisksAllocated <> 0", "DiskAllocation2", "expController")
        Else
            MakeView(FilerDS, FilerDS.DiskAllocation, "DisksAllocated <> 0", "DiskAllocation2")
        End If

        MakeView(FilerDS, FilerDS.Zone, "", "Zoning1")

        ' The column is added only to the copy, so the Zone table's schema is unchanged.
        FilerDS.Tables("Zoning1").Columns.Add("MemberList", GetType(String))


        Dim memberList As String
        Dim memberName As String
        totalrows = 0

        ' totalrows counts only names actually added, so the line-feed separator goes between
        ' names. For example, aliases A, Nothing, B give A, a line feed, then B, with no doubled
        ' or leading separator.
        For Each zone As DataRow In FilerDS.Tables("Zoning1").Rows
            memberList = ""
            totalrows = 0
            For Each member As FilerDataSet.ZoneMemberRow In FilerDS.ZoneMember.Select("ZoneID = " & zone("ZoneID"))
                memberName = DBHelp.CreateSANAlias(member.MemberID, CType(member.MemberType, SDS_Globals.NodeType))

                If memberName IsNot Nothing Then
                    memberList &= IIf(totalrows > 0, vbLf, "") & memberName
                    totalrows += 1
                End If
            Next
            zone("MemberList") = memberList
        Next

        MakeView(FilerDS, FilerDS.iGroup, "", "iGroup2")

        FilerDS.Tables("iGroup2").Columns.Add("NodeList", GetType(String))

        Dim nodeList As String = ""
        totalrows = 0

        ' Table lookup by name ignores case when only one table matches, so igroup2 finds the
        ' iGroup2 table made above.
        For Each group As DataRow In FilerDS.Tables("igroup2").Rows
            nodeList = ""
            totalrows = 0
            ' Every member's expNodeDescription is included, joined by line feeds, with no null
            ' check.
            For Each member As FilerDataSet.iGroupMemberRow In FilerDS.iGroupMember.Select("iGroupID = " & group("iGroupID"))
                nodeList &= IIf(totalrows > 0, vbLf, "") & member.expNodeDescription
                totalrows += 1
            Next
            group("NodeList") = nodeList
        Next


        MakeView(FilerDS, FilerDS.CIFSShare, "", "CIFSShare2")

        FilerDS.Tables("CIFSShare2").Columns.Add("ACLList", GetType(String))

        Dim ACLString As String = ""

        For Each CIFSShare As DataRow In FilerDS.Tables("CIFSShare2").Rows
            ACLString = ""
            totalrows = 0
            For Each ACLRow As FilerDataSet.ACLRow In FilerDS.ACL.Select("CIFSShareID = " & CIFSShare("CIFSShareID"))
                ' Each entry is written as the user or group followed by the right in parentheses,
                ' so Everyone and Read give Everyone(Read). Entries are joined by line feeds.
                ACLString &= IIf(totalrows > 0, vbLf, "") & ACLRow.ACLUserGroup & "(" & ACLRow.ACLRight & ")"
                totalrows += 1
            Next
            CIFSShare("ACLList") = ACLString
        Next

        Dim VMWareShareRow As DataRow
        Dim SDWLUN As FilerDataSet.LUNRow

        'This special section is used to add back the Service accounts to the CIFS share instances list.

        For Each SDWLUN In FilerDS.LUN.Select("PresetValue = 'SDW' OR PresetValue = 'SDW_Cluster'")
            If (Not SDWLUN.IsMappedToNull) Then
                If SDWLUN.MappedTo <> "" Then
                    VMWareShareRow = FilerDS.Tables("CIFSShare2").NewRow()
                    Dim ACLString2 As String = ""
                    VMWareShareRow("expController") = DBHelp.GetHostnamebyFilerID(CStr(SDWLUN.FilerID))
                    ' The path starts with a space before /vol/, followed by the volume name. The
                    ' share name is the volume name with $ appended.
                    VMWareShareRow("expFullPath") = " /vol/" & DBHelp.GetVolumeNamebyID(CLng(SDWLUN.VolumeID))
                    VMWareShareRow("Name") = DBHelp.GetVolumeNamebyID(CLng(SDWLUN.VolumeID)) & "$"

                    ' The account comes from the host for SDW and from the cluster group for
                    ' SDW_Cluster. No other preset gets here because of the Select filter above.
                    If SDWLUN.PresetValue = "SDW" Then
                        ACLString2 = DBHelp.GetSnapDriveServiceAccountByHost(SDWLUN.MappedTo)
                    ElseIf SDWLUN.PresetValue = "SDW_Cluster" Then
                        ACLString2 = DBHelp.GetSnapDriveServiceAccountByClusterGroup(SDWLUN.MappedTo)
                    End If

                    VMWareShareRow("ACLList") = ACLString2
                    FilerDS.Tables("CIFSShare2").Rows.Add(VMWareShareRow)
                End If
            End If
        Next

        Dim SC As New SpaceCalculator(FilerDS)

        ' UsableSize becomes whole gigabytes with a GB suffix; for example, 1234.6 rounds through
        ' CLng to 1235 and is stored as "1235 GB". AcceptChanges again keeps the edit from showing
        ' as a change.
        For Each Aggregate As FilerDataSet.AggregateRow In FilerDS.Aggregate
            Aggregate.UsableSize = String.Format("{0:F0} GB", CLng(SC.AggrUsableSize(Aggregate, "GB")))
            Aggregate.AcceptChanges()
        Next

        ' Made after the UsableSize loop, so the copy carries the formatted sizes.
        MakeView(FilerDS, FilerDS.Aggregate, "", "AggregateView", "expController,name")

        ' Column lookups by name ignore case, so the diskSizeStr writes below fill DiskSizeStr.
        ' The disks writes go to the Disks column copied from Aggregate.
        FilerDS.Tables("AggregateView").Columns.Add("DiskSizeStr", GetType(String))
        FilerDS.Tables("AggregateView").Columns.Add("DiskCountStr", GetType(String))

        Dim LatchedAggrID As Long = -1

        For Each AggregateView As DataRow In FilerDS.Tables("AggregateView").Rows

            Dim MixDictionary As New Dictionary(Of String, Integer)

            Dim DiskSizeStr As String = ""
            Dim DiskCountStr As String = ""
            LatchedAggrID = CLng(AggregateView("AggregateID"))

            ' Each view row is matched back to its source Aggregate row, which supplies the layout
            ' flag and the raid group children.
            Dim Aggr As FilerDataSet.AggregateRow = FilerDS.Aggregate.FindByAggregateID(CInt(LatchedAggrID))

            ' Without the advanced raid group layout, the disk type stands in for the size text
            ' and the aggregate's own Disks count is kept.
            If Aggr.AdvRGLayout = False Then
                AggregateView("diskSizeStr") = Aggr.DiskType
                AggregateView("disks") = Aggr.Disks
            Else
                For Each Raidgroup In Aggr.GetRaidGroupRows
                    For Each Raidgrouprow As FilerDataSet.RaidGroupDisksRow In Raidgroup.GetRaidGroupDisksRows
                        ' Disk counts are summed per DiskSize across all raid groups. For example,
                        ' groups with 8 and 6 disks of size 600 and 4 of size 900 give 14 under
                        ' 600 and 4 under 900.
                        If MixDictionary.ContainsKey(Raidgrouprow.DiskSize) Then
                            MixDictionary(Raidgrouprow.DiskSize) = MixDictionary(Raidgrouprow.DiskSize) + Raidgrouprow.Disks
                        Else
                            MixDictionary.Add(Raidgrouprow.DiskSize, Raidgrouprow.Disks)
                        End If
                    Next
                Next

                For Each key As String In MixDictionary.Keys
                    ' Each pair is written as count@size followed by two spaces, so that example
                    ' gives "14@600  4@900  " with a trailing double space, in dictionary key
                    ' order.
                    DiskSizeStr &= MixDictionary(key) & "@" & key & "  "
                Next

                AggregateView("diskSizeStr") = DiskSizeStr

                ' The count shown comes from getNumberOfdisksInAggregate, not from the summed
                ' dictionary values.
                AggregateView("disks") = DBHelp.getNumberOfdisksInAggregate(LatchedAggrID, False)

            End If
        Next
    End Sub

    ''' <summary>
    ''' Removes by name every table AddViews creates. Any new view added there needs a matching
    ''' entry here, or the next AddViews call will meet a duplicate name.
    ''' </summary>
    Public Sub RemoveViews(ByVal FilerDS As FilerDataSet)
        RemoveTable(FilerDS, "FlexVolView")
        RemoveTable(FilerDS, "QTreeView")
        RemoveTable(FilerDS, "NetworkInterfaceView")
        RemoveTable(FilerDS, "VIFView")
        RemoveTable(FilerDS, "SDW_LUN")
        RemoveTable(FilerDS, "SDU_LUN")
        RemoveTable(FilerDS, "iGroup_LUN")
        RemoveTable(FilerDS, "SDW_Cluster_LUN")
        RemoveTable(FilerDS, "FCPort")
        RemoveTable(FilerDS, "iGroup2")
        RemoveTable(FilerDS, "CIFSShare2")
        RemoveTable(FilerDS, "DiskAllocation2")
        RemoveTable(FilerDS, "Zoning1")
        RemoveTable(FilerDS, "FCPortTarget")
        RemoveTable(FilerDS, "AggregateMirrored")
        RemoveTable(FilerDS, "FMCSystems")
        RemoveTable(FilerDS, "Exchange_LUNs")
        RemoveTable(FilerDS, "ExchangeCCR_LUNs")
        RemoveTable(FilerDS, "ExchangeLCR_LUNs")
        RemoveTable(FilerDS, "SQLServer_LUNs")
        RemoveTable(FilerDS, "VMWare_LUNs")
        RemoveTable(FilerDS, "Oracle_LUNs")
        RemoveTable(FilerDS, "Exchange_FlexVol")
        RemoveTable(FilerDS, "ExchangeCCR_FlexVol")
        RemoveTable(FilerDS, "ExchangeLCR_FlexVol")
        RemoveTable(FilerDS, "SQLServer_FlexVol")
        RemoveTable(FilerDS, "VMWare_FlexVol")
        RemoveTable(FilerDS, "Oracle_FlexVol")
        RemoveTable(FilerDS, "AggregateView")


    End Sub

#End Region

    ''' <summary>
    ''' Copies the rows visible through the filter into a new, independent table called TableName
    ''' and adds it to the dataset. An empty RowFilter keeps all rows, and a Nothing SortString
    ''' keeps source order. Columns added to the copy never reach SrcTable.
    ''' </summary>
    Public Sub MakeView(ByVal FilerDS As FilerDataSet, ByVal SrcTable As DataTable, ByVal RowFilter As String, ByVal TableName As String, Optional ByVal SortString As String = Nothing)
        Dim View As New DataView(SrcTable)
        View.RowFilter = RowFilter
        If SortString IsNot Nothing Then View.Sort = SortString
        Dim table As DataTable = View.ToTable(TableName)
        FilerDS.Tables.Add(table)
    End Sub
    Public Sub RemoveTable(ByVal FilerDS As FilerDataSet, ByVal TableName As String)
        ' A missing name yields Nothing, and CanRemove reports False for Nothing, so names that
        ' were never added are ignored.
        Dim Table As DataTable = FilerDS.Tables(TableName)
        If FilerDS.Tables.CanRemove(Table) Then FilerDS.Tables.Remove(Table)
    End Sub

    ''' <summary>
    ''' Matching Application rows give AppIDs, their ApplicationStorage rows give containers, and
    ''' each container adds an OR clause to one row filter. Container types with no case, and source
    ''' tables other than LUN and FlexVol, add no clause.
    ''' </summary>
    Public Sub MakeViewByApplication(ByVal FilerDS As FilerDataSet, ByVal SrcTable As DataTable, ByVal ApplicationName As String, ByVal TableName As String, Optional ByVal LikeFilter As Boolean = True)

        Dim View As New DataView(SrcTable)

        Dim ApplicationID As Integer
        Dim AppStorageRows As FilerDataSet.ApplicationStorageRow()
        Dim FilterString As String
        Dim MyAppRows As FilerDataSet.ApplicationRow()

        FilterString = Nothing

        ' LikeFilter matches any AppName containing the text; otherwise the name must match
        ' exactly.
        If LikeFilter Then
            MyAppRows = FilerDS.Application.Select("AppName LIKE '%" & ApplicationName & "%'")
        Else
            MyAppRows = FilerDS.Application.Select("AppName = '" & ApplicationName & "'")
        End If

        If MyAppRows.Length > 0 Then
            For Each MyAppRow In MyAppRows
                ApplicationID = MyAppRow.AppID

                AppStorageRows = FilerDS.ApplicationStorage.Select("AppID = " & ApplicationID)
                If AppStorageRows.Length > 0 Then
                    For Each AppStorageRow In AppStorageRows
                        Select Case SrcTable.TableName
                            Case "LUN"
                                Select Case CInt(AppStorageRow.ContainerType)
                                    Case 3 'Application stored in Aggregate level (VMWare OS store.)
                                        Dim Flexvols As FilerDataSet.FlexVolRow()
                                        ' An aggregate-level container expands to one clause per
                                        ' FlexVol in that aggregate. For example, volumes 7 and 9
                                        ' add VolumeID = 7 OR VolumeID = 9.
                                        Flexvols = FilerDS.FlexVol.Select("AggregateID = " & AppStorageRow.ContainerID)
                                        For Each Flexvol In Flexvols
                                            ' OR is put in front only once the string already
                                            ' holds a clause, so the first clause has no leading
                                            ' operator.
                                            If FilterString IsNot Nothing Then FilterString &= " OR "
                                            FilterString &= "VolumeID = " & Flexvol.FlexVolID
                                        Next
                                    Case 4 'Application stored in Flexvol level
                                        Dim Luns4() As FilerDataSet.LUNRow = FilerDS.LUN.Select("VolumeID = " & AppStorageRow.ContainerID)
                                        If FilterString IsNot Nothing Then FilterString &= " OR "
                                        FilterString &= "VolumeID = " & AppStorageRow.ContainerID
                                    Case 5 'Application stored in Qtree level
                                        Dim Luns5() As FilerDataSet.LUNRow = FilerDS.LUN.Select("QtreeID = " & AppStorageRow.ContainerID)
                                        If FilterString IsNot Nothing Then FilterString &= " OR "
                                        FilterString &= "QtreeID = " & AppStorageRow.ContainerID
                                    Case 6 'Application stored in RDM to LUN mapping level
                                        If FilterString IsNot Nothing Then FilterString &= " OR "
                                        FilterString &= "LUNID = " & AppStorageRow.ContainerID
                                End Select
                            Case "FlexVol"
                                Select Case CInt(AppStorageRow.ContainerType)
                                    Case 3 'Application stored in Aggregate level (VMWare OS store.)

                                        If FilterString IsNot Nothing Then FilterString &= " OR "
                                        FilterString &= "AggregateID = " & AppStorageRow.ContainerID
                                    Case 4 'Application stored in Flexvol level
                                        If FilterString IsNot Nothing Then FilterString &= " OR "
                                        FilterString &= "FlexVolID = " & AppStorageRow.ContainerID
                                End Select
                            ' Continue For moves to the next storage row; these tables gain no
                            ' clause either way.
                            Case "Aggregate"
                                Continue For
                            Case "Qtree"
                                Continue For
                        End Select

                    Next AppStorageRow
                End If
            Next MyAppRow
        End If

        ' With no clause built, the filter becomes VolumeID = -1 instead of staying empty, which
        ' would keep every row. The table can then be empty, so CycleBookmarks removes its
        ' bookmark.
        If FilterString Is Nothing Then FilterString = "VolumeID = -1"

        ' The result filters the source rows, so a row reached through several containers or
        ' applications still appears only once.
        View.RowFilter = FilterString
        Dim table As DataTable = View.ToTable(TableName)
        FilerDS.Tables.Add(table)

    End Sub

#End Region
#End Region
End Module
