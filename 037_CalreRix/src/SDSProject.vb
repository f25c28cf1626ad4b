Imports SynergyModelPortability
Imports System.IO
Imports com.galdalor.pelnevan.synergy.pluginAPI
Imports com.galdalor.pelnevan.synergy.ModelPortability

''' <summary>
''' Holds one project in a FilerDataSet and reuses that same dataset instance across loads, new
''' projects and closes by clearing it rather than replacing it. A project comes in from a file, a
''' memory stream or a portable model, is checked against its constraints, and goes out again as an
''' XML file or as a tree of portfolio nodes.
''' </summary>
Public Class SDSProject
    ''' <summary>
    ''' True while a load or createNewProject is filling the dataset, and reset to False when it
    ''' finishes, so other code can tell bulk loading apart from user edits.
    ''' </summary>
    Public initializing As Boolean = False
    ''' <summary>
    ''' Declared WithEvents so handlers can subscribe to dataset events with Handles clauses.
    ''' </summary>
    Public WithEvents FilerDS As FilerDataSet
    Public WithEvents ErrDS As ErrorList
    Public customerName As String
    Public projectName As String
    Public OutputDir As String
    ''' <summary>
    ''' Built around the same FilerDS instance, so assigning a new dataset to FilerDS would leave
    ''' helper working on the old one.
    ''' </summary>
    Public helper As DBHelper

    ''' <summary>
    ''' Starts with an empty dataset and empty names; a load or createNewProject fills them later.
    ''' </summary>
    Sub New()
        FilerDS = New FilerDataSet
        ErrDS = New ErrorList
        initializing = False
        helper = New DBHelper(FilerDS)
        customerName = ""
        projectName = ""
    End Sub
    ''' <summary>
    ''' Takes the names from the caller, but the dataset stays empty, so no Project row holds these
    ''' names until createNewProject adds one.
    ''' </summary>
    Sub New(ByVal projectName As String, ByVal companyName As String)
        Me.projectName = projectName
        Me.customerName = companyName
        FilerDS = New FilerDataSet
        ErrDS = New ErrorList
        helper = New DBHelper(FilerDS)
        initializing = False
    End Sub

    ''' <summary>
    ''' Loads a project from an XML file, repairs it, writes the repaired data back to the same file
    ''' (with a backup), and only then turns constraints on.
    ''' </summary>
    Public Sub LoadProject(ByVal filename As String, ByVal plugin As SynergyPlugin)
        initializing = True
        addTreeLoadMilliSec = 0
        OutputDir = CStr(ASPEN_Settings("OutputPath"))

        FilerDS.Clear()
        ' Constraints stay off while reading and repairing, so rows that break a key or relation
        ' can still load and be repaired before the check.
        FilerDS.EnforceConstraints = False
        Dim stpWatch As New Stopwatch
        'Start stopwatch
        stpWatch.Start()
        FilerDS.ReadXml(ASPEN_Util.FixFileName(filename))
        ' Runs after ReadXml because the repairs work on the loaded data and may depend on the
        ' plugin passed in.
        Call DataSet_Fixes.DoDataSetFixes(FilerDS, plugin)
        ' Only the first Project row supplies the names; with no Project row the previous
        ' customerName and projectName stay as they were.
        If FilerDS.Project.Rows.Count > 0 Then
            Dim row As FilerDataSet.ProjectRow
            row = CType(FilerDS.Project.Rows(0), FilerDataSet.ProjectRow)
            customerName = row.CompanyName
            projectName = row.ProjectName
        End If
        ' Writes back to the file being loaded, so the repaired data replaces the file on disk;
        ' Save_Project_File backs up the old file first.
        Save_Project_File(filename)

        Try
            ' Turning constraints back on checks every row, and any violation throws here; the
            ' catch shows each row error in its own message box and the load then carries on.
            FilerDS.EnforceConstraints = True
        Catch ex As Exception
            For Each tb As DataTable In FilerDS.Tables
                If tb.HasErrors Then
                    For Each row As DataRow In tb.Rows
                        If row.HasErrors Then
                            MsgBox("Error in Table: " & tb.TableName & " with row error: " & row.RowError)
                        End If
                    Next
                End If
            Next
        End Try
        ' Marks every loaded or repaired row as unchanged, so later change tracking only sees
        ' edits made after the load.
        FilerDS.AcceptChanges()
        'stop stopwatch when function exits
        stpWatch.Stop()
        initializing = False
    End Sub


    ''' <summary>
    ''' Works like the file overload but reads from a stream and never writes anything back to disk.
    ''' </summary>
    Public Sub LoadProject(ByVal memStream As MemoryStream, ByVal plugin As SynergyPlugin)
        initializing = True
        addTreeLoadMilliSec = 0
        OutputDir = CStr(ASPEN_Settings("OutputPath"))

        FilerDS.Clear()
        FilerDS.EnforceConstraints = False
        Dim stpWatch As New Stopwatch
        'Start stopwatch
        stpWatch.Start()

        ' Reads from the stream's current position, so the caller must rewind it first if it has
        ' already been written to.
        FilerDS.ReadXml(memStream)
        Call DataSet_Fixes.DoDataSetFixes(FilerDS, plugin)
        'stop stopwatch when function exits
        stpWatch.Stop()
        Try
            FilerDS.EnforceConstraints = True
        Catch ex As Exception
            For Each tb As DataTable In FilerDS.Tables
                If tb.HasErrors Then
                    For Each row As DataRow In tb.Rows
                        If row.HasErrors Then
                            MsgBox("Error in Table: " & tb.TableName & " with row error: " & row.RowError)
                        End If
                    Next
                End If
            Next
        End Try
        FilerDS.AcceptChanges()
        If FilerDS.Project.Rows.Count > 0 Then
            Dim row As FilerDataSet.ProjectRow
            row = CType(FilerDS.Project.Rows(0), FilerDataSet.ProjectRow)
            customerName = row.CompanyName
            projectName = row.ProjectName
        End If
        initializing = False
    End Sub

    ''' <summary>
    ''' Fills the dataset by cloning a portable model and skips the repair step. It does not read
    ''' the Project row, so customerName and projectName keep their earlier values.
    ''' </summary>
    Public Sub LoadProject(ByVal pmSource As PortableModel)
        initializing = True
        addTreeLoadMilliSec = 0
        OutputDir = CStr(ASPEN_Settings("OutputPath"))

        FilerDS.Clear()
        FilerDS.EnforceConstraints = False
        Dim stpWatch As New Stopwatch
        'Start stopwatch
        stpWatch.Start()

        Dim myPortModel As New PortableModelUtils
        ' The False argument differs from the True passed in loadASUPData; here the dataset has
        ' just been cleared, so the clone fills an empty dataset.
        myPortModel.ClonePortableModel(pmSource, FilerDS, False)

        'stop stopwatch when function exits
        stpWatch.Stop()

        Try
            FilerDS.EnforceConstraints = True
        Catch ex As Exception
            For Each tb As DataTable In FilerDS.Tables
                If tb.HasErrors Then
                    For Each row As DataRow In tb.Rows
                        If row.HasErrors Then
                            MsgBox("Error in Table: " & tb.TableName & " with row error: " & row.RowError)
                        End If
                    Next
                End If
            Next
        End Try
        FilerDS.AcceptChanges()
        initializing = False
    End Sub

    ''' <summary>
    ''' Shared, so it uses no instance state: it wraps a raw file's bytes and the given names in a
    ''' new root node without loading the file into a dataset.
    ''' </summary>
    Public Shared Function createMyPortfolioDataNodeFromADSFile(ByVal myplugin As SynergyPlugin, ByVal filename As String, ByVal custName As String, ByVal projName As String) As MyPortfolioDataRootNode
        Dim serialNumber As String = ""
        Dim completedMyPortfolioChecklist As Boolean = False

        ' The test is case-sensitive, so a name ending in ".ADS" also returns Nothing.
        If filename.EndsWith(".ads") Then
            Dim factory As MyPortfolioNodeFactory = MyPortfolioNodeFactory.Instance
            Dim rootNode As MyPortfolioDataRootNode = factory.createDataRootNode(myplugin)

            rootNode.Specifications.DatabaseSource = myplugin.getPluginName()

            If Feature_Advanced = False Then
                completedMyPortfolioChecklist = True
            End If

            Dim fstream As New FileStream(filename, FileMode.Open, FileAccess.Read)
            ' The upper bound is Length - 1, so the array holds exactly Length bytes; an empty
            ' file gives a zero-length array.
            Dim serData(fstream.Length - 1) As Byte
            Dim bytesRead As Integer
            Dim bytesLeft As Integer = fstream.Length
            Dim offset As Integer = 0
            Dim nodeFileContents As String = ""

            ' Read can return fewer bytes than asked for, so the loop keeps reading at the
            ' advanced offset until the whole file is read, or stops early when Read returns 0.
            While bytesLeft > 0
                bytesRead = fstream.Read(serData, offset, bytesLeft)
                If bytesRead = 0 Then Exit While

                offset += bytesRead
                bytesLeft -= bytesRead
            End While
            fstream.Close()

            factory.createByteDataNode(rootNode.UserSelections, "nodeSerializedData", 0, Nothing, "Serialized Data", serData)

            Dim nodeCustomerName As MyPortfolioNode = factory.createDataNode(rootNode.Results, "NodeCustomerName", 0, "Customer Name", custName, custName)
            Dim nodeProjectName As MyPortfolioNode = factory.createDataNode(rootNode.Results, "NodeProjectName", 0, "Project Name", projName, projName)

            ' Always set here, whatever the feature setting, since this path holds no controller
            ' data to check.
            rootNode.Specifications.DenySolutionAsBuilt = True
            rootNode.Specifications.DenyAuthoritative = True

            rootNode.Label = projName

            Return rootNode

        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Rebuilds the node tree from the current dataset: a serialized copy, project and consultant
    ''' fields, one branch per storage system with its controllers and aggregates, and a fresh
    ''' portable model.
    ''' </summary>
    Public Function createMyPortfolioDataNode(ByVal myplugin As SynergyPlugin, ByVal mpRoot As MyPortfolioDataRootNode) As MyPortfolioDataRootNode
        Dim serialNumber As String = ""
        Dim factory As MyPortfolioNodeFactory = MyPortfolioNodeFactory.Instance
        'if a root is already present, remove all children
        Dim completedMyPortfolioChecklist As Boolean = False
        Dim msgStr As String = ""

        ' With the advanced feature off the flag starts True, so no serial-number warning appears
        ' and both Deny flags are always set at the end.
        If Feature_Advanced = False Then
            completedMyPortfolioChecklist = True
        End If
        If IsNothing(mpRoot) Then
            mpRoot = factory.createDataRootNode(myplugin)
            mpRoot.Specifications.DatabaseSource = myplugin.getPluginName()
        Else
            ' An existing root keeps its own settings, but its old child nodes are removed so
            ' rebuilding does not create duplicates.
            mpRoot.UserSelections.Children.Clear()
            mpRoot.Results.Children.Clear()
        End If

        'always write the filer dataset to a memory stream
        Dim ms As New MemoryStream()
        ' The whole dataset is stored as XML bytes in the byte node, so a reader can rebuild the
        ' project from that node alone.
        FilerDS.WriteXml(ms)
        Dim serData() As Byte = ms.ToArray()
        'always create a new byte node, it gets opened by other instances read only
        factory.createByteDataNode(mpRoot.UserSelections, "nodeSerializedData", 0, Nothing, "Serialized Data", serData)

        'Always create a new data node for customer name
        Dim nodeCustomerName As MyPortfolioNode = factory.createDataNode(mpRoot.Results, "NodeCustomerName", 0, "Customer Name", customerName, customerName)
        Dim lengthExceedMessaage As String = String.Empty
        Dim nodeProjectName As MyPortfolioNode = factory.createDataNode(mpRoot.Results, "NodeProjectName", 0, "Project Name", projectName, projectName)
        ' Project details are written only when there is exactly one Project row; a null column is
        ' written as an empty string, not left out.
        If FilerDS.Project.Rows.Count = 1 Then
            Dim projRowObj As FilerDataSet.ProjectRow
            projRowObj = FilerDS.Project.Rows(0)
            If projRowObj.IsConsultantNameNull Then
                lengthExceedMessaage = String.Empty
            Else
                lengthExceedMessaage = projRowObj.ConsultantName
            End If
            factory.createDataNode(mpRoot.Results, "NodeConsultantName", 0, "ConsultantName", lengthExceedMessaage, lengthExceedMessaage)
            If projRowObj.IsConsultantEmailNull Then
                lengthExceedMessaage = String.Empty
            Else
                lengthExceedMessaage = projRowObj.ConsultantEmail
            End If
            factory.createDataNode(mpRoot.Results, "NodeConsultantEmail", 0, "ConsultantEmail", lengthExceedMessaage, lengthExceedMessaage)
            If projRowObj.IsConsultantPhoneNull Then
                lengthExceedMessaage = String.Empty
            Else
                lengthExceedMessaage = projRowObj.ConsultantPhone
            End If
            factory.createDataNode(mpRoot.Results, "NodeConsultantPhone", 0, "ConsultantPhone", lengthExceedMessaage, lengthExceedMessaage)

            If projRowObj.IsEngagementSummaryNull Then
                lengthExceedMessaage = String.Empty
            Else
                lengthExceedMessaage = projRowObj.EngagementSummary
            End If
            factory.createDataNode(mpRoot.Results, "NodeEngagementSummary", 0, "Engagement Summary", lengthExceedMessaage, lengthExceedMessaage)
            If projRowObj.IsProjectManagerNull Then
                lengthExceedMessaage = String.Empty
            Else
                lengthExceedMessaage = projRowObj.ProjectManager
            End If
            factory.createDataNode(mpRoot.Results, "NodeProjectManager", 0, "ProjectManager", lengthExceedMessaage, lengthExceedMessaage)
            If projRowObj.IsSalesOrderNumberNull Then
                lengthExceedMessaage = String.Empty
            Else
                lengthExceedMessaage = projRowObj.SalesOrderNumber
            End If
            factory.createDataNode(mpRoot.Results, "NodeSalesOrderNumber", 0, "SalesOrderNumber", lengthExceedMessaage, lengthExceedMessaage)
            If projRowObj.IsPSAProjectNumberNull Then
                lengthExceedMessaage = String.Empty
            Else
                lengthExceedMessaage = projRowObj.PSAProjectNumber
            End If
            factory.createDataNode(mpRoot.Results, "NodePSAProjectNumber", 0, "PSAProjectNumber", lengthExceedMessaage, lengthExceedMessaage)
        End If

        ' Storage-system branches hang under the project-name node. Each system gets a label node
        ' named after its ClusterName, even when it has no controllers.
        For Each scRow As FilerDataSet.StorageSystemRow In FilerDS.StorageSystem.Rows
            serialNumber = ""
            Dim storageSystem As String = scRow.ClusterName
            Dim ScNode = factory.createDataNode(nodeProjectName, "Node" & storageSystem, MyPortfolioNode.DataContentType.DisplayLabelOnly, Nothing, storageSystem, Nothing)
            If scRow.GetFilerRows.Length = 0 Then
                Continue For
            End If
            For Each fRow As FilerDataSet.FilerRow In scRow.GetFilerRows

                Dim hostName As String = fRow.Hostname
                Dim nodeHostName As MyPortfolioNode = factory.createDataNode(ScNode, "NodeFilerName", MyPortfolioNode.DataContentType.IdOnly, "Filer", hostName, Nothing)
                Dim nodeModelName As MyPortfolioNode = factory.createDataNode(nodeHostName, "NodeModelName", 0, "Model", fRow.Model, Nothing)
                Dim nodeVersion As MyPortfolioNode = factory.createDataNode(nodeHostName, "NodeVersion", 0, "Version", fRow.ONTAPVersion, Nothing)
                ' The first controller with no serial number triggers a single message box and
                ' sets the flag, so later missing serials are skipped silently while the flag
                ' still forces the Deny settings. A controller with a serial gets its own
                ' serial-number node.
                If Feature_Advanced = True Then
                    If fRow.IsSerialNumberNull OrElse fRow.SerialNumber = "" Then
                        ' Like matches models such as "FAS2020" or "FAS2050" (FAS20, any text,
                        ' ending in 0); for those, serialNumber is not cleared here.
                        If fRow.Model Like "FAS20*0" Then
                            'This is for the FAS200 serial number update, So do nothing
                        Else
                            serialNumber = String.Empty
                        End If
                    Else
                        serialNumber = fRow.SerialNumber
                    End If
                    If serialNumber.Trim.Length = 0 Then
                        If Not completedMyPortfolioChecklist Then
                            msgStr = "Serial number is missing for controller: " + hostName + ". The solution this project belongs to in MyPortfolio will not be able to be set to As-Build. "
                            Dim result As Windows.Forms.DialogResult = MessageBox.Show(msgStr, "Confirm Save Project", MessageBoxButtons.OK, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                            completedMyPortfolioChecklist = True
                        End If
                    Else
                        Dim nodeSerialNumber As MyPortfolioNode = factory.createDataNode(nodeHostName, "NodeSerialNumber", 0, "Serial Number", serialNumber, serialNumber)
                    End If
                End If

                If fRow.IsCFModeNull Then
                    lengthExceedMessaage = String.Empty
                Else
                    lengthExceedMessaage = fRow.CFMode
                End If

                Dim nodeCFMode As MyPortfolioNode = factory.createDataNode(nodeHostName, "NodeCFMode", 0, "CF Mode", lengthExceedMessaage, lengthExceedMessaage)

                Dim nodeSoftwareDiskOwnership As MyPortfolioNode = factory.createDataNode(nodeHostName, "NodeSoftwareDiskOwnership", 0, "SoftwareDiskOwnership", fRow.SoftwareDiskOwnership, Nothing)
                ' Builds the text from cabinet and slot; for example, cabinet "2" and slot 5 give
                ' "Cabinet 2 Slot 5".
                Dim nodeLocation As MyPortfolioNode = factory.createDataNode(nodeHostName, "NodeLocation", 0, "Location", "Cabinet " + fRow.Cabinet + " Slot " & fRow.CabinetSlot, Nothing)
                If fRow.GetAggregateRows.Length > 0 Then
                    ' One calculator per controller, and only when the controller has aggregates.
                    Dim s As New SpaceCalculator(FilerDS)
                    'Update the Aggregate Information Section
                    For Each aggr As FilerDataSet.AggregateRow In fRow.GetAggregateRows 'Aggrs
                        ' F0 rounds to whole units; for example, a usable size of 1234.6 becomes
                        ' "1235 GB".
                        lengthExceedMessaage = String.Format("{0:F0} GB", s.AggrUsableSize(aggr, "GB"))
                        factory.createDataNode(nodeHostName, "NodeAggr", 6, aggr.Name, "Usable Space " & lengthExceedMessaage, Nothing)
                    Next
                End If
            Next fRow
        Next scRow

        ' True when the advanced feature is off or a serial number was missing. That keeps the
        ' solution from being marked as built or authoritative.
        If completedMyPortfolioChecklist = True Then
            mpRoot.Specifications.DenySolutionAsBuilt = True
            mpRoot.Specifications.DenyAuthoritative = True
        End If

        Dim portModel As New PortableModelUtils
        If Not mpRoot.Model Is Nothing Then
            ' Clears the old model dataset before it is replaced, so the previous portable model
            ' does not keep its rows.
            CType(mpRoot.Model, System.Data.DataSet).Clear()
        End If

        ' Runs after all nodes are built, so the model reflects the same dataset state as the
        ' serialized bytes.
        mpRoot.Model = portModel.CreatePortableModelNode(FilerDS)

        Return mpRoot
    End Function

    ''' <summary>
    ''' Always starts from a new root, so the clearing branch of the other overload never runs on
    ''' this path.
    ''' </summary>
    Public Function createMyPortfolioDataNode(ByVal myplugin As SynergyPlugin) As MyPortfolioDataRootNode

        Dim factory As MyPortfolioNodeFactory = MyPortfolioNodeFactory.Instance
        Dim mpRoot As MyPortfolioDataRootNode = factory.createDataRootNode(myplugin)
        mpRoot.Specifications.DatabaseSource = myplugin.getPluginName()
        Return createMyPortfolioDataNode(myplugin, mpRoot)
    End Function

    Private customerFileWatcher As FileSystemWatcher

    ''' <summary>
    ''' Watches only for last-write changes to customer.xml in the fixed folder. The watcher is
    ''' kept in a field, and any earlier watcher is disposed when a new one is started.
    ''' </summary>
    Public Sub Watch_CustomerFileUpdated()
        If customerFileWatcher IsNot Nothing Then
            customerFileWatcher.Dispose()
        End If
        Dim sdsWatcher As New FileSystemWatcher
        sdsWatcher.Path = "C:\ASPEN"
        sdsWatcher.Filter = "customer.xml"
        sdsWatcher.EnableRaisingEvents = True
        sdsWatcher.NotifyFilter = System.IO.NotifyFilters.LastWrite
        AddHandler sdsWatcher.Changed, AddressOf onCustomerFileChangeHandler
        customerFileWatcher = sdsWatcher
    End Sub

    Private Sub onCustomerFileChangeHandler(sender As Object, e As System.IO.FileSystemEventArgs)

    End Sub

    Private Sub onProjectFileChangeHandler(sender As Object, e As System.IO.FileSystemEventArgs)

    End Sub

    Private Sub onProjectFileDeleteHandler(sender As Object, e As System.IO.FileSystemEventArgs)

    End Sub

    ''' <summary>
    ''' Replaces whatever is loaded with a single new Project row built from the arguments and
    ''' clears the error list.
    ''' </summary>
    Public Function createNewProject(ByVal projectName As String, ByVal customerName As String, ByVal consultantName As String, ByVal consultantEmail As String, ByVal consultantPhone As String, ByVal salesOrderNumber As String, ByVal PSAProjectNumber As String, projectManager As String, engagementSummary As String) As Integer
        initializing = True
        OutputDir = CStr(ASPEN_Settings("OutputPath"))
        FilerDS.Clear()
        ErrDS.Clear()
        Dim row As FilerDataSet.ProjectRow
        row = FilerDS.Project.NewProjectRow
        row.CompanyName = customerName
        row.ConsultantName = consultantName
        row.ConsultantEmail = consultantEmail
        row.ConsultantPhone = consultantPhone
        row.ProjectName = projectName
        row.SalesOrderNumber = salesOrderNumber
        row.PSAProjectNumber = PSAProjectNumber
        row.ProjectManager = projectManager
        row.EngagementSummary = engagementSummary

        FilerDS.Project.AddProjectRow(row)
        Me.customerName = customerName
        Me.projectName = projectName
        ' Accepting changes makes the new row count as unchanged, so it starts without pending
        ' edits, just as a loaded project does.
        FilerDS.Project.AcceptChanges()
        initializing = False
        ' Read after the row is added to the table, so it holds the ID the row has once it belongs
        ' to the table.
        Return row.ProjectID
    End Function

    ''' <summary>
    ''' Backs up an existing file before overwriting it, so the previous contents survive in the
    ''' output folder even if the new write fails.
    ''' </summary>
    Public Sub Save_Project_File(ByVal filename As String)
        ' Creates the target folder first, since WriteXml fails when the directory does not exist.
        CheckPath(ASPEN_Util.FixFileName(filename))
        If System.IO.File.Exists(ASPEN_Util.FixFileName(filename)) Then
            Call ASPEN_Util.MakeBackupCopy(filename, CStr(ASPEN_Settings("OutputPath")), customerName, projectName)
        End If
        FilerDS.WriteXml(ASPEN_Util.FixFileName(filename))
    End Sub

    ''' <summary>
    ''' Creates the file's directory when it is missing; a null filename goes to HandleEx instead of
    ''' throwing.
    ''' </summary>
    Private Sub CheckPath(ByVal filename As String)
        If Not filename Is Nothing Then
            Dim path As String = System.IO.Path.GetDirectoryName(ASPEN_Util.FixFileName(filename))
            Dim name As String = System.IO.Path.GetFileName(ASPEN_Util.FixFileName(filename))

            If Not System.IO.Directory.Exists(ASPEN_Util.FixFileName(path)) Then
                System.IO.Directory.CreateDirectory(ASPEN_Util.FixFileName(path))
            End If
        Else
            ASPEN_Util.HandleEx("Filename does not defined for this project", True)
        End If


    End Sub

    Event OpenTab(ByVal sender As Object, ByVal e As OpenTabEventArgs)

    ''' <summary>
    ''' Picks one of three event forms. A typed node with ID1 &gt;= 0 in Populate mode sends the
    ''' tab, type and ID1; a typed node in AddItem mode sends all three IDs even when they are -1;
    ''' anything else sends only the tab name. For example, a typed node with ID1 = -1 in Populate
    ''' mode falls to the tab-name-only form.
    ''' </summary>
    Sub raiseOpenTab(ByVal TabName As SDS_Globals.TabName, Optional ByVal NodeType As SDS_Globals.NodeType = SDS_Globals.NodeType.Other, Optional ByVal Mode As SDS_Globals.OpenMode = SDS_Globals.OpenMode.Populate, Optional ByVal ID1 As Long = -1, Optional ByVal ID2 As Long = -1, Optional ByVal ID3 As Long = -1)
        If NodeType <> SDS_Globals.NodeType.Other And ID1 >= 0 And Mode = SDS_Globals.OpenMode.Populate Then
            RaiseEvent OpenTab(Me, New OpenTabEventArgs(TabName, NodeType, ID1))
        ElseIf (NodeType <> SDS_Globals.NodeType.Other AndAlso Mode = SDS_Globals.OpenMode.AddItem) Then
            RaiseEvent OpenTab(Me, New OpenTabEventArgs(TabName, NodeType, ID1, ID2, ID3))
        Else
            RaiseEvent OpenTab(Me, New OpenTabEventArgs(TabName))
        End If
    End Sub

    Event InitializationComplete(ByVal sender As Object, ByVal e As EventArgs)

    ''' <summary>
    ''' Raised with Nothing for both sender and arguments, so handlers must not rely on either.
    ''' </summary>
    Sub InitComplete()
        RaiseEvent InitializationComplete(Nothing, Nothing)
    End Sub

    Event ProjectClosed(ByVal sender As Object, ByVal e As EventArgs)

    ''' <summary>
    ''' Empties both datasets and resets the names before raising ProjectClosed, so handlers see the
    ''' cleared state.
    ''' </summary>
    Public Sub CloseProject()
        FilerDS.Clear()
        ErrDS.Clear()
        initializing = False
        projectName = ""
        customerName = ""
        RaiseEvent ProjectClosed(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Stamps the project row with the plugin version only when the value is null or different.
    ''' Accepting changes on the row keeps the stamp from showing up as a pending edit.
    ''' </summary>
    Private Sub updateProjectSDSVersionNumber(ByVal filerDS As FilerDataSet, ByVal prow As FilerDataSet.ProjectRow)
        If Not prow Is Nothing Then
            Dim projVer As Object = getSDSVersion()
            If prow.IsSDSVersionNumberNull OrElse prow.SDSVersionNumber <> projVer Then
                prow.SDSVersionNumber = projVer
                prow.AcceptChanges()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Joins the plugin's major and minor numbers with a dot; for example, 3 and 2 give "3.2", and
    ''' the build and revision parts are dropped.
    ''' </summary>
    Private Function getSDSVersion() As String
        Dim myMajor As Integer = SDS_Globals.myPlugin.getPluginVersion.Major
        Dim myMinor As Integer = SDS_Globals.myPlugin.getPluginVersion.Minor

        'create single version string
        Dim myVersion As String = myMajor & "." & myMinor
        Return myVersion
    End Function

    ''' <summary>
    ''' Unlike LoadProject, it neither clears the dataset nor re-checks constraints before cloning.
    ''' The clone's result is converted to Boolean on return.
    ''' </summary>
    Public Function loadASUPData(pModel As PortableModel) As Boolean
        Dim retVal As Object = Nothing
        Dim myPortModel As New PortableModelUtils
        retVal = myPortModel.ClonePortableModel(pModel, FilerDS, True)
        Return retVal
    End Function

End Class
