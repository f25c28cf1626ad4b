' Exercises the portfolio node model of the plug-in API. Nodes are built through the shared
' factory instance, written with toXML, rebuilt by Reload, and compared by class, position and
' values. TestPlugin and TestForm are minimal subclasses, used to observe how the base classes
' build and open a plug-in form. OwnerProxy is a remoting proxy for the host interface that
' captures showForm calls. NewData creates a TestPlugin data root holding one user selection whose
' value contains an ampersand, which the XML round trip must escape and restore.
Imports System.Xml
Imports com.galdalor.pelnevan.synergy.pluginAPI

' The My Portfolio model of the plug-in API (035): saving and loading, cloning, IDs, authoritative data.
Public Class PluginApiTests

    Private Class TestPlugin
        Inherits SynergyPlugin
        Public Overrides Function getPluginId() As String
            Return "test.plugin"
        End Function
        Public Overrides Function getPluginName() As String
            Return "Test Plugin"
        End Function
        Public Overrides Function getCommandLinkCategory() As SynergyPluginCategory
            Return SynergyPluginCategory.TOOLS
        End Function
        Public Overrides Function getCommandLinkBitmap() As Bitmap
            Return Nothing
        End Function
        Public Overrides Function getMenuItemBitmap() As Bitmap
            Return Nothing
        End Function
        ''' <summary>
        ''' The type returned here is the form the base class builds when data is opened, so
        ''' TestForm keeps the (plugin, data) constructor.
        ''' </summary>
        Public Overrides Function getFormType() As Type
            Return GetType(TestForm)
        End Function
    End Class

    Private Class TestForm
        Inherits SynergyForm
        ''' <summary>
        ''' Both fields are set only from the overrides below. They let the tests see what the base
        ''' constructor passes to those overrides.
        ''' </summary>
        Public PluginAtInit As SynergyPlugin
        Public ClonedFrom As MyPortfolioDataRootNode
        Public Sub New(plugin As SynergyPlugin, cloneFrom As MyPortfolioDataRootNode)
            MyBase.New(plugin, cloneFrom)
        End Sub
        ''' <summary>
        ''' Records myPlugin at the moment initializeForm runs. Nothing here would mean the base
        ''' class called initializeForm before storing the plugin.
        ''' </summary>
        Protected Overrides Sub initializeForm()
            PluginAtInit = myPlugin
        End Sub
        ''' <summary>
        ''' The very object passed in is stored, so Assert.Same can prove that the caller's data
        ''' object itself reached cloneFromData.
        ''' </summary>
        Protected Overrides Sub cloneFromData(data As MyPortfolioDataRootNode)
            ClonedFrom = data
        End Sub
    End Class

    ' Host stand-in: records the forms it is asked to show, answers every other call with Nothing.
    Private Class OwnerProxy
        Inherits System.Runtime.Remoting.Proxies.RealProxy
        Public Shown As New List(Of Form)
        Public Sub New()
            MyBase.New(GetType(ISynergyPluginOwner))
        End Sub
        ''' <summary>
        ''' Every call gets a return message with a Nothing return value and no out arguments. Only
        ''' showForm has a side effect: its first argument is captured as a Form.
        ''' </summary>
        Public Overrides Function Invoke(msg As System.Runtime.Remoting.Messaging.IMessage) As System.Runtime.Remoting.Messaging.IMessage
            Dim call1 = CType(msg, System.Runtime.Remoting.Messaging.IMethodCallMessage)
            If call1.MethodName = "showForm" Then Shown.Add(CType(call1.Args(0), Form))
            Return New System.Runtime.Remoting.Messaging.ReturnMessage(Nothing, Nothing, 0, Nothing, call1)
        End Function
    End Class

    Private Shared ReadOnly Factory As MyPortfolioNodeFactory = MyPortfolioNodeFactory.Instance

    ''' <summary>
    ''' Serialises the node and parses the text back through the factory, giving a new tree of nodes
    ''' to compare with the original.
    ''' </summary>
    Private Shared Function Reload(node As MyPortfolioNode) As MyPortfolioNode
        Dim doc As New XmlDocument()
        doc.LoadXml(node.toXML())
        Return Factory.createNodeFromXmlDocument(doc)
    End Function

    ''' <summary>
    ''' When a parent is given, setting Parent attaches the data root as that node's newest child.
    ''' The tests then find it at the position that follows from the order in which children were
    ''' added.
    ''' </summary>
    Private Shared Function NewData(parent As MyPortfolioNode) As MyPortfolioDataRootNode
        Dim data As MyPortfolioDataRootNode = Factory.createDataRootNode(New TestPlugin())
        If parent IsNot Nothing Then data.Parent = parent
        ' The ampersand checks that the value is escaped in XML and read back as "A & B".
        Factory.createDataNode(data.UserSelections, "sel", 0, "Selection", "A & B")
        Return data
    End Function

    ' A portfolio with every kind of node is written as XML and read back unchanged, each node
    ' again of its own class and no section or data child doubled.
    <Fact>
    Public Sub PortfolioRoundTripsThroughXml()
        Dim root As MyPortfolioRoot = Factory.createNewPortfolio()
        ' Children(0) of a new portfolio is a folder that already has one child. The solution
        ' therefore becomes its Children(1), which is where the reloaded copy is looked up.
        Dim sol As MyPortfolioSolution = Factory.createSolutionNode(root.Children(0))
        sol.Label = "Acme & Co"
        sol.CustomerName = "Acme & Co"
        sol.OpportunityID = "OPP-1"
        sol.SolutionState = "As Sold"
        ' The solution's own first child stays at index 0. The nodes built here follow in
        ' construction order: appointment 1, note 2, hardware 3, software 4, services 5, then the
        ' data root 6. The index checks after reload rely on this order.
        Dim appt As New MyPortfolioAppointment(sol)
        appt.DateTime = New Date(2024, 3, 15, 14, 30, 0)
        appt.RemindMe = True
        Dim note As New MyPortfolioNote(sol), hw As New MyPortfolioHardware(sol)
        Dim sw As New MyPortfolioSoftware(sol), svc As New MyPortfolioServices(sol)
        note.TextData = "note"
        NewData(sol)

        Dim loaded As MyPortfolioRoot = CType(Reload(root), MyPortfolioRoot)

        ' Identical XML is the broad check. The typed lookups below add that each node comes back
        ' as its own class.
        Assert.Equal(root.toXML(), loaded.toXML())
        Assert.True(CType(loaded.Children(0), MyPortfolioFolder).SystemFolder)
        Dim lsol As MyPortfolioSolution = CType(loaded.Children(0).Children(1), MyPortfolioSolution)
        Assert.Equal({"Acme & Co", "OPP-1", "As Sold", sol.SolutionID}, {lsol.CustomerName, lsol.OpportunityID, lsol.SolutionState, lsol.SolutionID})
        Dim lappt As MyPortfolioAppointment = CType(lsol.Children(1), MyPortfolioAppointment)
        Assert.Equal(New Date(2024, 3, 15, 14, 30, 0), lappt.DateTime)
        Assert.True(lappt.RemindMe)
        ' The appointment has two children of its own. The count would catch section nodes being
        ' added a second time on load.
        Assert.Equal(2, lappt.Children.Count)
        Assert.IsType(GetType(MyPortfolioServices), lsol.Children(5))
        Dim ldata As MyPortfolioDataRootNode = CType(lsol.Children(6), MyPortfolioDataRootNode)
        ' Exactly three children: loading must not create a fresh copy of a section next to the
        ' loaded one.
        Assert.Equal(3, ldata.Children.Count)
        Assert.Equal("A & B", CStr(ldata.UserSelections.GetChildNodeData("sel")))
    End Sub

    ' The portable model of a data root survives a clone, and the clone keeps the data's ID.
    <Fact>
    Public Sub CloneKeepsPortableModelAndIds()
        Dim data As MyPortfolioDataRootNode = NewData(Nothing)
        ' A new PortableModel already has a StorageSystem table, since a row is added to it
        ' without creating the table first.
        data.Model = New com.galdalor.pelnevan.synergy.ModelPortability.PortableModel()
        Dim row As DataRow = data.Model.Tables("StorageSystem").NewRow()
        row("ImportedModel") = "FAS-1"
        data.Model.Tables("StorageSystem").Rows.Add(row)

        ' The clone must hold a separate model object (NotSame) that still has the row. It must
        ' also keep the DataID and the plug-in ID.
        Dim clone As MyPortfolioDataRootNode = CType(Factory.cloneNode(data), MyPortfolioDataRootNode)

        Assert.NotSame(data.Model, clone.Model)
        Assert.Equal("FAS-1", CStr(clone.Model.Tables("StorageSystem").Rows(0)("ImportedModel")))
        Assert.Equal(data.Specifications.DataID, clone.Specifications.DataID)
        Assert.Equal("test.plugin", clone.Specifications.PluginID)
        Assert.Equal(3, clone.Children.Count)
    End Sub

    ' New IDs differ from the old ones, and a solution is found by its ID alone.
    <Fact>
    Public Sub NewIdsEndConflicts()
        Dim root As MyPortfolioRoot = Factory.createNewPortfolio()
        Dim sol As MyPortfolioSolution = Factory.createSolutionNode(root.Children(1))
        Dim data As MyPortfolioDataRootNode = NewData(sol)
        ' Right after cloning, the two solutions share one SolutionID and the two data roots share
        ' one DataID. The clone's data root sits at Children(1), as the original's does.
        Dim copy As MyPortfolioSolution = CType(Factory.cloneNode(sol), MyPortfolioSolution)
        ' Placing the copy in another folder of the same portfolio puts both solutions in one
        ' tree, so findSolution has to tell them apart by ID alone.
        copy.Parent = root.Children(2)
        Dim oldSolutionId As String = sol.SolutionID, oldDataId As String = data.Specifications.DataID

        copy.updateSolutionID()
        CType(copy.Children(1), MyPortfolioDataRootNode).Specifications.updateDataID()

        Assert.NotEqual(oldSolutionId, copy.SolutionID)
        Assert.NotEqual(oldDataId, CType(copy.Children(1), MyPortfolioDataRootNode).Specifications.DataID)
        ' After the updates, each ID resolves to its own solution, and the old ID still resolves
        ' to the original.
        Assert.Same(sol, MyPortfolioUtil.findSolution(oldSolutionId, root))
        Assert.Same(copy, MyPortfolioUtil.findSolution(copy.SolutionID, root))
    End Sub

    ' Authoritative data is found only where it is set, is kept across saving, and a solution
    ' whose data denies a state reports it.
    <Fact>
    Public Sub AuthoritativeDataIsFoundAndKept()
        Dim root As MyPortfolioRoot = Factory.createNewPortfolio()
        Dim sol As MyPortfolioSolution = Factory.createSolutionNode(root.Children(0))
        Dim plain As MyPortfolioDataRootNode = NewData(sol)
        ' The authoritative data sits inside a plain folder within the solution, so each search
        ' must look below the solution's direct children.
        Dim folder As New MyPortfolioFolder(sol, False)
        Dim auth As MyPortfolioDataRootNode = NewData(folder)
        ' Only the nested data root is flagged and denies the as-built state; the other data root
        ' keeps its default values.
        auth.Authoritative = True
        auth.Specifications.DenySolutionAsBuilt = True

        Dim found As New ArrayList
        ' Searching from the portfolio root must collect only the flagged node, while
        ' findDataRootNodes from the solution returns both data roots.
        MyPortfolioUtil.findAuthoritativeDataRootNodes(root, found)
        Dim all As New ArrayList
        MyPortfolioUtil.findDataRootNodes(sol, all, False)

        Assert.Same(auth, Assert.Single(found.ToArray()))
        Assert.Equal(2, all.Count)
        ' The containing solution is found across the folder in between.
        Assert.Same(sol, MyPortfolioUtil.findContainingSolution(auth))
        ' The solution reports the denial set in a nested data root's specifications. DenyAsSold
        ' stays False because nothing set it.
        Assert.True(sol.DenyAsBuilt)
        Assert.False(sol.DenyAsSold)
        Dim lsol As MyPortfolioSolution = CType(Reload(sol), MyPortfolioSolution)
        ' After reload, the folder is the solution's Children(2) and holds the data root at index
        ' 1. The flag survives there and stays unset on the plain data root.
        Assert.True(CType(lsol.Children(2).Children(1), MyPortfolioDataRootNode).Authoritative)
        Assert.False(CType(lsol.Children(1), MyPortfolioDataRootNode).Authoritative)
    End Sub

    ' Clearing the publish values makes a copied solution count as not published.
    <Fact>
    Public Sub ClearPublishValuesUnpublishes()
        Dim sol As MyPortfolioSolution = Factory.createSolutionNode(Nothing)
        sol.PublishedBy = "user"
        sol.PublishedDate = Date.Now
        ' The clone copies the publish values, so it counts as published until they are cleared.
        ' The original staying published proves the clearing touched only the copy.
        Dim copy As MyPortfolioSolution = CType(Factory.cloneNode(sol), MyPortfolioSolution)
        Assert.True(copy.Published)

        copy.clearPublishValues()

        Assert.False(copy.Published)
        Assert.Equal("", copy.PublishedBy)
        Assert.True(sol.Published)
    End Sub

    ' A plug-in form is built with its plug-in known to initializeForm and is filled from the data.
    <Fact>
    Public Sub SynergyFormSetsUpAndClonesFromData()
        Dim plugin As New TestPlugin()
        Dim data As MyPortfolioDataRootNode = NewData(Nothing)
        ' Both overrides have run by the time the constructor returns, with the plugin and data
        ' object given here.
        Using frm As New TestForm(plugin, data)
            Assert.Same(plugin, frm.PluginAtInit)
            Assert.Same(data, frm.ClonedFrom)
        End Using
        ' init fills the shared image list, whose image count is checked against a fixed total.
        SynergyImages.init()
        Assert.Equal(36, SynergyImages.myPortfolioImages.Images.Count)
    End Sub

    ' Opening a plug-in's saved data builds its form through the (plugin, data) constructor, titles
    ' it with the plug-in's name and hands it to the host.
    <Fact>
    Public Sub OpenMyPortfolioDataOpensPluginForm()
        Dim owner As New OwnerProxy()
        Dim plugin As New TestPlugin()
        ' The plug-in is started with the transparent proxy, so each host call it makes is handled
        ' by OwnerProxy.Invoke.
        plugin.startPlugin(CType(owner.GetTransparentProxy(), ISynergyPluginOwner))
        Dim data As MyPortfolioDataRootNode = NewData(Nothing)

        ' Opening the data must call showForm exactly once, with a TestForm filled from this same
        ' data object.
        plugin.openMyPortfolioData(data)

        Dim frm As TestForm = CType(Assert.Single(owner.Shown), TestForm)
        Assert.Same(data, frm.ClonedFrom)
        ' The title starts with the plug-in's name and a version, and ends with a counter in
        ' parentheses and the source of the data.
        Assert.StartsWith("Test Plugin v", frm.Text)
        Assert.EndsWith(" (1) - Copied from My Portfolio", frm.Text)
        ' The form reached the test through the proxy rather than a Using block, so it is disposed
        ' explicitly.
        frm.Dispose()
    End Sub

    ' A node taken out of its folder leaves the folder and stands alone.
    <Fact>
    Public Sub NodeTakenOutOfItsFolderStandsAlone()
        Dim folder As MyPortfolioNode = Factory.createNewPortfolio().Children(0)
        Dim note As New MyPortfolioNote(folder)
        ' Setting Parent to Nothing must also remove the note from its old folder's Children, so
        ' both sides of the link agree.
        note.Parent = Nothing
        Assert.DoesNotContain(note, folder.Children)
        Assert.Null(note.Parent)
    End Sub

    ' A legacy portfolio saved on a German system has its creation date read in German form.
    <Fact>
    Public Sub LegacyDatesAreReadInTheLocaleTheyWereSavedIn()
        Dim doc As New XmlDocument()
        ' The legacy XML keeps locale, date and time as separate text attributes. Getting 15 March
        ' from "15.03.2010" shows that the stored de-DE locale decides the day-month order.
        doc.LoadXml("<nodeAllProjects><nodeMyProjects text=""My Projects""><nodeOrgChartRoot text=""Chart""><nodeSpecifications>" &
                    "<nodeLocale text=""de-DE""/><nodeDate text=""15.03.2010""/><nodeTime text=""09:30:00""/>" &
                    "</nodeSpecifications></nodeOrgChartRoot></nodeMyProjects></nodeAllProjects>")
        Dim root As MyPortfolioRoot = Factory.createFromXmlDocument(doc)
        Dim found As New ArrayList
        MyPortfolioUtil.findDataRootNodes(root, found, False)
        Dim data As MyPortfolioDataRootNode = CType(Assert.Single(found.ToArray()), MyPortfolioDataRootNode)
        Assert.Equal(New Date(2010, 3, 15, 9, 30, 0), data.Specifications.Created)
    End Sub

    <Fact>
    Public Sub PasteAndDrop_AcceptOnlyTheParentsTheMenusAddTo()
        ' A hardware node may go under a solution but not directly under a folder. Notes and
        ' solutions may go under a folder. A solution may not go under a folder that sits inside a
        ' solution.
        Dim folder As MyPortfolioNode = Factory.createNewPortfolio().Children(0)
        Dim sol As New MyPortfolioSolution(folder)
        Assert.True(New MyPortfolioHardware(Nothing).isValidParent(sol))
        Assert.False(New MyPortfolioHardware(Nothing).isValidParent(folder))
        Assert.True(New MyPortfolioNote(Nothing).isValidParent(folder))
        Assert.True(New MyPortfolioSolution(Nothing).isValidParent(folder))
        Assert.False(New MyPortfolioSolution(Nothing).isValidParent(New MyPortfolioFolder(sol, False)))
    End Sub
End Class
