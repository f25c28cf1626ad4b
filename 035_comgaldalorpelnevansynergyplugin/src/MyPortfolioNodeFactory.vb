Imports System.Drawing
Imports System.Globalization
Imports System.Web
Imports System.Windows.Forms
Imports System.Xml
Imports Syncfusion.Windows.Forms.Tools
Imports com.galdalor.pelnevan.synergy.bootstrap
Imports com.galdalor.pelnevan.synergy.common
Imports com.galdalor.pelnevan.synergy.licensing

''' <summary>
''' Builds MyPortfolio node trees and turns them into tree-view nodes, all through one shared
''' instance reached by Instance. XML comes in by file name or as an XmlDocument. The root
''' element name sends it either to createNodeFromXml, which reads the current element names and
''' calls initFromXML on each node, or to createNodeFromOldXml, which maps legacy element names
''' onto folders, solutions, data root sections and data nodes. Both parsers recurse
''' depth-first, passing each new node as the parent of the nodes built from its child elements,
''' and both reuse the Specifications, UserSelections and Results sections a data root already
''' holds instead of creating new ones. cloneNode round-trips a node through toXML and
''' createNodeFromXml, while the createTreeNode methods walk the finished tree and use
''' getDisplayNode and getDisplayChildNodes to decide what appears.
''' </summary>
Public Class MyPortfolioNodeFactory

#Region "Object persistence and factory methods"

#Region "Singleton implementation code"

    ''' <summary>
    ''' Created lazily on the first read of Instance and then kept for the life of the process;
    ''' objLock serialises that first creation so concurrent callers all get the same object.
    ''' </summary>
    Private Shared mpnfInstance As MyPortfolioNodeFactory = Nothing
    Private Shared objLock As New Object

    ''' <summary>
    ''' Every read takes objLock, so the check and the creation happen as one step; the price is
    ''' a lock on each access, not just the first.
    ''' </summary>
    Public Shared ReadOnly Property Instance As MyPortfolioNodeFactory
        Get
            SyncLock (objLock)
                If (mpnfInstance Is Nothing) Then
                    mpnfInstance = New MyPortfolioNodeFactory
                End If
                Instance = mpnfInstance
            End SyncLock
        End Get
    End Property

    ''' <summary>
    ''' Protected, so outside code must go through Instance; a derived class could still
    ''' construct its own copies.
    ''' </summary>
    Protected Sub New()

    End Sub

#End Region


#Region "Object Factory methods"


    ''' <summary>
    ''' Loads the file with Load_XML and returns Nothing when that yields no document; otherwise
    ''' it defers to the XmlDocument overload, where a root element of any other name also gives
    ''' Nothing.
    ''' </summary>
    Public Function createFromXmlDocument(ByVal strXmlFilename As String) As MyPortfolioRoot
        Dim xmlDoc As XmlDocument = Load_XML(strXmlFilename)
        createFromXmlDocument = Nothing
        If (xmlDoc IsNot Nothing) Then
            createFromXmlDocument = createFromXmlDocument(xmlDoc)
        End If
    End Function

    ''' <summary>
    ''' Create an instance of My Portfolio from the passed in XML document
    ''' </summary>
    ''' <param name="xmlDoc">The XML document that holds the data to fill in as the My Portfolio content</param>
    ''' <returns>ByVal - The MyPortfolioRoot that contains the data from the XML document</returns>
    ''' <remarks></remarks>
    Public Function createFromXmlDocument(ByVal xmlDoc As XmlDocument) As MyPortfolioRoot
        createFromXmlDocument = Nothing
        If (xmlDoc IsNot Nothing) Then
            ' DocumentElement is the normal root; FirstChild is tried only when the document
            ' has no element root, and then it may be a declaration or comment whose name
            ' matches neither case below.
            Dim nodeRoot As XmlNode = xmlDoc.DocumentElement
            If (nodeRoot Is Nothing) Then
                nodeRoot = xmlDoc.FirstChild
            End If
            If (nodeRoot IsNot Nothing) Then
                ' The root element name picks the parser: MyPortfolio for the current format,
                ' nodeAllProjects for the legacy one; any other name leaves the result
                ' Nothing.
                Select Case (nodeRoot.Name)
                    Case "MyPortfolio"
                        createFromXmlDocument = CType(MyPortfolioNodeFactory.Instance.createNodeFromXml(nodeRoot), MyPortfolioRoot)
                    Case "nodeAllProjects"
                        createFromXmlDocument = CType(MyPortfolioNodeFactory.Instance.createNodeFromOldXml(nodeRoot), MyPortfolioRoot)
                End Select
            End If
        End If
    End Function

    ''' <summary>
    ''' Like createFromXmlDocument but without the root-name check, so any current-format
    ''' element at the root, such as Folder or Solution, gives a node of that type; legacy XML
    ''' is not handled here.
    ''' </summary>
    Public Function createNodeFromXmlDocument(ByVal strXmlFilename As String) As MyPortfolioNode
        Dim xmlDoc As XmlDocument = Load_XML(strXmlFilename)
        createNodeFromXmlDocument = Nothing
        If (xmlDoc IsNot Nothing) Then
            createNodeFromXmlDocument = createNodeFromXmlDocument(xmlDoc)
        End If
    End Function

    Public Function createNodeFromXmlDocument(ByVal xmlDoc As XmlDocument) As MyPortfolioNode
        createNodeFromXmlDocument = Nothing
        If (xmlDoc IsNot Nothing) Then
            Dim nodeRoot As XmlNode = xmlDoc.DocumentElement
            If (nodeRoot Is Nothing) Then
                nodeRoot = xmlDoc.FirstChild
            End If
            If (nodeRoot IsNot Nothing) Then
                createNodeFromXmlDocument = createNodeFromXml(nodeRoot)
            End If
        End If
    End Function

    ''' <summary>
    ''' node must not be Nothing, since its Name is read at once. The element name picks the
    ''' node class, and each new node is handed nodeParent. The node is then filled by
    ''' initFromXML and used as the parent for every child element in turn, so one call rebuilds
    ''' a whole subtree. Unknown names give Nothing and their subtree is dropped.
    ''' </summary>
    Public Function createNodeFromXml(ByVal node As XmlNode, Optional ByVal nodeParent As MyPortfolioNode = Nothing) As MyPortfolioNode
        createNodeFromXml = Nothing
        Dim strNodeType As String = node.Name
        Select Case (strNodeType)
            Case "MyPortfolio"
                createNodeFromXml = New MyPortfolioRoot
            Case "Folder"
                createNodeFromXml = New MyPortfolioFolder(nodeParent, False)
            Case "Solution"
                createNodeFromXml = New MyPortfolioSolution(nodeParent)
            Case "Note"
                createNodeFromXml = New MyPortfolioNote(nodeParent)
            Case "Appointment"
                createNodeFromXml = New MyPortfolioAppointment(nodeParent)
            Case "Hardware"
                createNodeFromXml = New MyPortfolioHardware(nodeParent)
            Case "Software"
                createNodeFromXml = New MyPortfolioSoftware(nodeParent)
            Case "Services"
                createNodeFromXml = New MyPortfolioServices(nodeParent)
            Case "DataRootNode"
                ' The cast selects the plugin overload rather than the string one; with no
                ' plugin, NodeType is not set here and is left as the constructor made it
                ' until initFromXML runs.
                createNodeFromXml = createDataRootNode(nodeParent, CType(Nothing, ISynergyPlugin))
            ' These sections are not built anew: the matching child the parent already holds
            ' is found by tag name and refilled, so loading never duplicates them. With no
            ' parent, or no such child, the result is Nothing and the element's subtree is
            ' skipped.
            Case "Specifications", "UserSelections", "Results"
                If (nodeParent IsNot Nothing) Then
                    createNodeFromXml = nodeParent.FindChildNodeByTagName(node.Name, False)
                End If
            ' Under an Appointment, Specifications or Folder parent, a Data element whose
            ' NodeType child text matches an existing child of the parent updates that child
            ' in place. In every other case, including no match or no NodeType text, a new
            ' data node is created under nodeParent.
            Case "Data"
                If (nodeParent IsNot Nothing) Then
                    If ((nodeParent.XmlTagName = "Appointment") Or (nodeParent.XmlTagName = "Specifications") Or (nodeParent.XmlTagName = "Folder")) Then
                        Dim strNodeTypeAttr As String = Get_Child_Element_Text(node, "NodeType", False)
                        If (strNodeTypeAttr IsNot Nothing) Then
                            createNodeFromXml = nodeParent.FindChildNodeByType(strNodeTypeAttr, False)
                        End If
                    End If
                End If
                If (createNodeFromXml Is Nothing) Then
                    createNodeFromXml = createDataNode(nodeParent)
                End If
            ' Any other name, such as a text node or a field element inside a node, yields
            ' Nothing, so it is neither filled nor recursed into.
            Case Else

        End Select

        If (createNodeFromXml IsNot Nothing) Then
            ' The node is filled from its own element first and only then gets children, so
            ' its state is set before any child lookups run against it.
            createNodeFromXml.initFromXML(node)
            Dim nnChild As XmlNode
            Dim mpnChild As MyPortfolioNode
            For Each nnChild In node.ChildNodes
                ' The child's return value is not kept; each child is linked only through the
                ' parent it was constructed with or found under.
                mpnChild = createNodeFromXml(nnChild, createNodeFromXml)
            Next
        End If
    End Function

    ''' <summary>
    ''' Reads the legacy format, where each element's name, or its tag attribute, gives its kind
    ''' and its value sits in a text attribute. Some elements become nodes, some only set a
    ''' property or data entry on their parent, and some are redirected into a data root's
    ''' sections. createdNode stays Nothing for elements that only set a value, which also stops
    ''' recursion into that element's children.
    ''' </summary>
    Friend Function createNodeFromOldXml(ByVal node As XmlNode, Optional ByVal nodeParent As MyPortfolioNode = Nothing) As MyPortfolioNode

        ' fmtDate is what nodeDate and nodeTime below use to format and parse the created
        ' date; it starts from modXmlUtil.fmtDateEnUs on every call.
        Dim fmtDate As DateTimeFormatInfo = modXmlUtil.fmtDateEnUs
        Dim createdNode As MyPortfolioNode = Nothing
        Dim bCreateChildNodes As Boolean = True
        ' bSetDateFormat only controls whether the label and image indices are copied from the
        ' element after the Select; it is cleared when the element maps onto an existing data
        ' section.
        Dim bSetDateFormat As Boolean = True
        If (node IsNot Nothing) Then
            Dim strNodeType As String = node.Name
            ' Elements named with a Model. prefix take their tag attribute as the type, but
            ' only if the name contains that tag. Model.nodeSolution with tag nodeSolution
            ' becomes nodeSolution, while a missing or unrelated tag leaves the full name,
            ' which then falls to Case Else.
            If (strNodeType.StartsWith("Model.")) Then
                Dim strTypeName As String = CType(modXmlUtil.Get_Element_Attribute(node, "tag"), String)
                If (strTypeName IsNot Nothing) Then
                    If (strNodeType.Contains(strTypeName)) Then
                        strNodeType = strTypeName
                    End If
                End If
            End If
            Select Case (strNodeType)
                Case "nodeAllProjects"
                    createdNode = New MyPortfolioRoot
                ' The three top-level usage folders are marked SystemFolder; a nodeProject
                ' folder below them is an ordinary folder.
                Case "nodeMyProjects", "nodeTemplates", "nodeModeling"
                    Dim fdUsage As MyPortfolioFolder = New MyPortfolioFolder(nodeParent, False)
                    fdUsage.SystemFolder = True
                    createdNode = fdUsage
                Case "nodeProject"
                    createdNode = New MyPortfolioFolder(nodeParent, False)
                Case "nodeSolution"
                    Dim solNode As MyPortfolioSolution = New MyPortfolioSolution(nodeParent)
                    ' A legacy solution gets a newly generated SolutionID rather than one read
                    ' from the element, so importing the same file twice gives two different
                    ' IDs.
                    solNode.SolutionID = MyPortfolioNode.generateUniqueID()
                    createdNode = solNode
                Case "nodeNote"
                    createdNode = New MyPortfolioNote(nodeParent)
                    ' Notes, hardware, software and services keep their text attribute as
                    ' TextData; the same attribute also becomes the label below when the node
                    ' starts with an empty label.
                    createdNode.TextData = CType(modXmlUtil.Get_Element_Attribute(node, "text"), String)
                Case "nodeHardware"
                    createdNode = New MyPortfolioHardware(nodeParent)
                    createdNode.TextData = CType(modXmlUtil.Get_Element_Attribute(node, "text"), String)
                Case "nodeSoftware"
                    createdNode = New MyPortfolioSoftware(nodeParent)
                    createdNode.TextData = CType(modXmlUtil.Get_Element_Attribute(node, "text"), String)
                Case "nodeServices"
                    createdNode = New MyPortfolioServices(nodeParent)
                    createdNode.TextData = CType(modXmlUtil.Get_Element_Attribute(node, "text"), String)
                Case "nodeAppointment"
                    createdNode = New MyPortfolioAppointment(nodeParent)
                ' nodeDateTime and nodeRemindMe create no node: they set a property on the
                ' parent appointment and return Nothing. The type test is exact, so a parent
                ' of a class derived from MyPortfolioAppointment is ignored. Date.Parse uses
                ' the current culture, and Boolean.Parse accepts only True or False in any
                ' letter case; other text throws a FormatException.
                Case "nodeDateTime"
                    If (nodeParent IsNot Nothing) Then
                        If (nodeParent.GetType Is GetType(MyPortfolioAppointment)) Then
                            Dim mpAppt As MyPortfolioAppointment = CType(nodeParent, MyPortfolioAppointment)
                            mpAppt.DateTime = Date.Parse(CType(modXmlUtil.Get_Element_Attribute(node, "text"), String))
                        End If
                    End If
                Case "nodeRemindMe"
                    If (nodeParent IsNot Nothing) Then
                        If (nodeParent.GetType Is GetType(MyPortfolioAppointment)) Then
                            Dim mpAppt As MyPortfolioAppointment = CType(nodeParent, MyPortfolioAppointment)
                            mpAppt.RemindMe = Boolean.Parse(CType(modXmlUtil.Get_Element_Attribute(node, "text"), String))
                        End If
                    End If
                ' The data root's existing Specifications section is reused. If a nodeLocale
                ' child has a text attribute, it is stored as specs.locale and turned into a
                ' CultureInfo, which throws for a name that is not a known culture. The same
                ' nodeLocale child is visited again in the recursion below, under the
                ' Specifications parent.
                Case "nodeSpecifications", "nodeSpecificationsRoot"
                    If (nodeParent IsNot Nothing) Then
                        If (nodeParent.GetType Is GetType(MyPortfolioDataRootNode)) Then
                            Dim mpDataRoot As MyPortfolioDataRootNode = CType(nodeParent, MyPortfolioDataRootNode)
                            createdNode = mpDataRoot.Specifications
                            Dim objLocale As Object = modXmlUtil.Get_Child_Element_Attribute_Value(node, "nodeLocale", "text")
                            If (objLocale IsNot Nothing) Then
                                createdNode.SetChildNodeData("specs.locale", CStr(objLocale), My.Resources.LBL_LOCALE, CStr(objLocale))
                                Dim ciLocale As CultureInfo = CultureInfo.GetCultureInfo(objLocale)
                                fmtDate = ciLocale.DateTimeFormat
                            End If
                            bSetDateFormat = False ' Specs only contains data
                        End If
                    End If
                ' Selections and results elements likewise map onto the data root's existing
                ' sections, so their children are rebuilt inside those sections and the
                ' section's own label and images are left alone.
                Case "nodeSelectionsRoot"
                    If (nodeParent IsNot Nothing) Then
                        If (nodeParent.GetType Is GetType(MyPortfolioDataRootNode)) Then
                            Dim mpDataRoot As MyPortfolioDataRootNode = CType(nodeParent, MyPortfolioDataRootNode)
                            createdNode = mpDataRoot.UserSelections
                            bSetDateFormat = False ' UserSelections only contains data
                        End If
                    End If
                Case "nodeResultsRoot", "nodeTotalsRoot"
                    If (nodeParent IsNot Nothing) Then
                        If (nodeParent.GetType Is GetType(MyPortfolioDataRootNode)) Then
                            Dim mpDataRoot As MyPortfolioDataRootNode = CType(nodeParent, MyPortfolioDataRootNode)
                            createdNode = mpDataRoot.Results
                            bSetDateFormat = False ' Results only contains data
                        End If
                    End If
                ' Plugin root elements become data roots for a fixed plugin ID. If the plugin
                ' manager has no plugin with that ID, the string overload still sets NodeType
                ' and Label to the ID, so the data is kept.
                Case "nodeAdHocCapacityVisualizerRoot"
                    createdNode = createDataRootNode(nodeParent, "com.galdalor.pelnevan.synergy.AdHocCapacityVisualizerPlugin")
                Case "nodeCapacityWizardRoot"
                    createdNode = createDataRootNode(nodeParent, "com.galdalor.pelnevan.synergy.CapacityWizardPlugin")
                Case "nodeGreenVisualizerRoot"
                    createdNode = createDataRootNode(nodeParent, "com.galdalor.pelnevan.synergy.GreenVisualizerPlugin")

                ' Cost and time frame values sit three levels down in the legacy tree.
                ' nodeParent.Parent.Parent must be the data root, and the value is moved into
                ' its UserSelections with its text URL-decoded.
                Case "nodeCostAmount", "nodeTimeFrame"
                    Dim mpDataRoot As MyPortfolioDataRootNode = CType(nodeParent.Parent.Parent, MyPortfolioDataRootNode)
                    createdNode = createDataNode(mpDataRoot.UserSelections)
                    createdNode.NodeType = strNodeType
                    createdNode.TextData = HttpUtility.UrlDecode(CType(Get_Element_Attribute_Value(node, "text"), String))
                Case "nodeCostCurrency" ' Superceded by nodeCostCurrency.text = {nodeCostAmount}{currFormat}{nodeCostCurrency}
                    Dim mpDataRoot As MyPortfolioDataRootNode = CType(nodeParent.Parent.Parent, MyPortfolioDataRootNode)
                    Dim strCurrency As String = HttpUtility.UrlDecode(CType(Get_Element_Attribute_Value(node, "text"), String))
                    ' Only the text inside the last pair of parentheses is kept when both are
                    ' present, so US Dollar (USD) becomes USD; text with no parentheses is
                    ' stored whole.
                    Dim nParenLeft As Integer = strCurrency.LastIndexOf("("c)
                    Dim nParenRight As Integer = strCurrency.LastIndexOf(")"c)
                    If ((nParenLeft >= 0) And (nParenRight >= 0)) Then
                        strCurrency = strCurrency.Substring(nParenLeft + 1, nParenRight - nParenLeft - 1)
                    End If
                    createdNode = createDataNode(mpDataRoot.UserSelections)
                    createdNode.NodeType = strNodeType
                    createdNode.TextData = strCurrency

                Case "nodeOrgChartRoot"
                    createdNode = createDataRootNode(nodeParent, "com.galdalor.pelnevan.synergy.OrgChartBuilderPlugin")

                Case "nodeSerializedData" ' Preserve nodes for Synergy 4.x to 3.x or 2.x down-versioning
                    createdNode = createDataNode(nodeParent)
                    createdNode.NodeType = strNodeType
                    ' The text attribute is URL-decoded to raw bytes; the fixed label keeps
                    ' the label copy below from replacing it with the encoded text.
                    createdNode.ByteData = HttpUtility.UrlDecodeToBytes(modXmlUtil.Get_Element_Attribute(node, "text"))
                    createdNode.Label = "Serialized Data"

                Case Else

                    ' Names not matched above are read by what the parent is, which needs
                    ' nodeParent; a parentless unknown element yields Nothing.
                    If (nodeParent IsNot Nothing) Then
                        Select Case (nodeParent.XmlTagName)
                            Case "Specifications"
                                Dim objSpecsLocale As Object = modXmlUtil.Get_Child_Element_Attribute_Value(node.ParentNode, "nodeLocale", "text")
                                If (objSpecsLocale IsNot Nothing) Then
                                    fmtDate = CultureInfo.GetCultureInfo(CStr(objSpecsLocale)).DateTimeFormat
                                End If
                                Select Case (strNodeType)
                                    Case "nodeLanguage"
                                        ' These data elements were factory default values used to display Synergy startup codes, and are now overriden by live code
                                        '  in MyPortfolioLocation.Update_MyPortfolio_ProductSetup(); therefore they do not need to be persisted in output XML
                                    Case "nodeLocale"
                                        Dim strValue As String = CType(Get_Element_Attribute_Value(node, "text"), String)
                                        nodeParent.SetChildNodeData("specs.locale", strValue, My.Resources.LBL_LOCALE, strValue)
                                    Case "nodeDate" ' 1: pre-4.6
                                        ' nodeDate supplies only the date and nodeTime only
                                        ' the time, so each merges its part with the other
                                        ' part of the existing specs.created value, which must
                                        ' already be a Long in ToBinary form. If specs.created
                                        ' holds 09:30:00 on some day and nodeDate reads
                                        ' 3/15/2010, the parsed string is 3/15/2010 followed
                                        ' by 09:30:00 in fmtDate's long time pattern. A later
                                        ' nodeTime keeps 3/15/2010 and replaces the time. Both
                                        ' steps set specs.created and specs.lastModified to
                                        ' the result.
                                        Dim dtCreated As DateTime = DateTime.FromBinary(Long.Parse(CType(nodeParent.GetChildNodeData("specs.created", False), String)))
                                        Dim strValue As String = CType(Get_Element_Attribute_Value(node, "text") & " " & dtCreated.ToString("T", fmtDate), String)
                                        Dim dateValue = Date.Parse(strValue, fmtDate)
                                        nodeParent.SetChildNodeData("specs.created", CStr(dateValue.ToBinary), My.Resources.LBL_CREATED, strValue)
                                        nodeParent.SetChildNodeData("specs.lastModified", CStr(dateValue.ToBinary), My.Resources.LBL_CREATED, strValue)
                                    Case "nodeTime" ' 1: pre-4.6
                                        Dim dtCreated As DateTime = DateTime.FromBinary(Long.Parse(CType(nodeParent.GetChildNodeData("specs.created", False), String)))
                                        Dim strValue As String = CType(dtCreated.ToString("d", fmtDate) & " " & Get_Element_Attribute_Value(node, "text"), String)
                                        Dim dateValue = Date.Parse(strValue, fmtDate)
                                        nodeParent.SetChildNodeData("specs.created", CStr(dateValue.ToBinary), My.Resources.LBL_CREATED, strValue)
                                        nodeParent.SetChildNodeData("specs.lastModified", CStr(dateValue.ToBinary), My.Resources.LBL_CREATED, strValue)
                                    Case "nodeApplicationVersion"
                                        ' These data elements were factory default values used to display Synergy startup codes, and are now overriden by live code
                                        '  in MyPortfolioLocation.Update_MyPortfolio_ProductSetup(1); therefore they do not need to be persisted in output XML
                                    Case "nodeDatabaseVersion"
                                        ' Database version and source are copied unchanged
                                        ' into the Specifications data; any other unknown
                                        ' element under Specifications is dropped with its
                                        ' children.
                                        Dim strValue As String = CType(Get_Element_Attribute_Value(node, "text"), String)
                                        nodeParent.SetChildNodeData("specs.databaseVersion", strValue, My.Resources.LBL_DATABASE_VERSION, strValue)
                                    Case "nodeDatabaseSource"
                                        Dim strValue As String = CType(Get_Element_Attribute_Value(node, "text"), String)
                                        nodeParent.SetChildNodeData("specs.databaseSource", strValue, My.Resources.LBL_DATABASE_SOURCE, strValue)
                                    Case Else

                                End Select
                            ' Inside a data section any unknown element becomes a plain data
                            ' node named after the element, with its text attribute, not
                            ' URL-decoded, as TextData. Its own children recurse under it, so
                            ' nested legacy data keeps its shape.
                            Case "UserSelections", "Results", "Data"
                                Dim strData As String = CType(Get_Element_Attribute_Value(node, "text"), String)
                                createdNode = Instance.createDataNode(nodeParent)
                                createdNode.TextData = strData
                                createdNode.NodeType = strNodeType
                            ' Under a data root the mapping depends on the plugin ID in its
                            ' NodeType. For the green visualizer, cabinet specifications and
                            ' components go into UserSelections and costs into Results. For
                            ' the org chart, nodeDataRoot is the UserSelections section itself
                            ' and everything else is placed under Results. For any other
                            ' plugin or name the element is dropped.
                            Case "DataRootNode"
                                Dim dataRoot As MyPortfolioDataRootNode = CType(nodeParent, MyPortfolioDataRootNode)
                                Select Case (dataRoot.NodeType)
                                    Case "com.galdalor.pelnevan.synergy.GreenVisualizerPlugin"
                                        Select Case (strNodeType)
                                            Case "nodeCabinetSpecificationsRoot", "nodeComponentsRoot"
                                                createdNode = Instance.createDataNode(dataRoot.UserSelections)
                                                createdNode.NodeType = strNodeType
                                            Case "nodeCostsRoot"
                                                createdNode = Instance.createDataNode(dataRoot.Results)
                                                createdNode.NodeType = strNodeType
                                        End Select
                                    Case "com.galdalor.pelnevan.synergy.OrgChartBuilderPlugin"
                                        Select Case (strNodeType)
                                            Case "nodeDataRoot"
                                                createdNode = dataRoot.UserSelections
                                                bSetDateFormat = False ' UserSelections only contains data
                                            Case Else
                                                createdNode = Instance.createDataNode(dataRoot.Results)
                                                createdNode.NodeType = strNodeType
                                        End Select
                                    Case Else

                                End Select
                            Case Else

                        End Select
                    End If

            End Select
        End If

        ' For newly made nodes the label falls back to the text attribute only while it is
        ' still empty, so labels set above, such as the serialized data one, win. Image
        ' indices are copied only if the attributes parse as integers; otherwise the node
        ' keeps its own.
        If (createdNode IsNot Nothing) Then
            If (bSetDateFormat) Then
                Dim imageIndex As Integer = 0
                If (createdNode.Label.Length <= 0) Then
                    createdNode.Label = CType(modXmlUtil.Get_Element_Attribute(node, "text"), String)
                End If
                If (modXmlUtil.Get_Element_Attribute_Integer(node, "imageindex", imageIndex)) Then
                    createdNode.ImageIndex = imageIndex
                End If
                If (modXmlUtil.Get_Element_Attribute_Integer(node, "selectedimageindex", imageIndex)) Then
                    createdNode.SelectedImageIndex = imageIndex
                End If
            End If
            ' Children recurse with createdNode as parent, including reused sections, so
            ' legacy children land in the section the element mapped to.
            If (bCreateChildNodes) Then
                Dim nnChild As XmlNode
                Dim mpnChild As MyPortfolioNode
                For Each nnChild In node.ChildNodes
                    mpnChild = createNodeFromOldXml(nnChild, createdNode)
                Next
            End If
        End If
        Return createdNode

    End Function

    ''' <summary>
    ''' Create a node of Data Root Node type
    ''' </summary>
    ''' <param name="plugin">The plugin to create the Data Root Node for</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overloads Function createDataRootNode(ByVal plugin As ISynergyPlugin) As MyPortfolioDataRootNode
        ' Gives a data root with no parent, typed by the plugin's ID when a plugin is passed.
        Return createDataRootNode(Nothing, plugin)
    End Function

    ''' <summary>
    ''' Create a node of Data Root Node type
    ''' </summary>
    ''' <param name="nodeParent">The parent node for this new node</param>
    ''' <param name="strPluginId">The plugin ID to create the Data Root Node for</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overloads Function createDataRootNode(ByVal nodeParent As MyPortfolioNode, ByVal strPluginId As String)
        ' Looks the ID up in the plugin manager. Within this function createDataRootNode names
        ' the return value, while the call with arguments goes to the plugin overload.
        Dim plugin As ISynergyPlugin = SynergyPluginManager.getInstance().getPluginById(strPluginId)
        createDataRootNode = createDataRootNode(nodeParent, plugin)
        If (createDataRootNode IsNot Nothing And strPluginId IsNot Nothing) Then
            ' When the plugin overload set nothing, for example because no plugin has this ID,
            ' NodeType and Label are still empty and take the ID, so the root can still be
            ' matched by ID later.
            If (createDataRootNode.NodeType.Length <= 0) Then
                createDataRootNode.NodeType = strPluginId
            End If
            If (createDataRootNode.Label.Length <= 0) Then
                createDataRootNode.Label = strPluginId
            End If
        End If
    End Function

    ''' <summary>
    ''' Create a node of Data Root Node type, setting the Node Type based on the plugin ID
    ''' </summary>
    ''' <param name="nodeParent">The parent node for this new node</param>
    ''' <param name="plugin">The plugin to create the Data Root Node for</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overloads Function createDataRootNode(ByVal nodeParent As MyPortfolioNode, ByVal plugin As ISynergyPlugin) As MyPortfolioDataRootNode
        ' A Nothing plugin is passed to the constructor as is and leaves NodeType untouched.
        ' Otherwise NodeType becomes the plugin's ID, which the legacy parser matches against
        ' fixed IDs.
        createDataRootNode = New MyPortfolioDataRootNode(nodeParent, plugin)
        If (createDataRootNode IsNot Nothing And plugin IsNot Nothing) Then
            createDataRootNode.NodeType = plugin.getPluginId()
        End If
    End Function

    ''' <summary>
    ''' Create a new Data Node
    ''' </summary>
    ''' <param name="nodeParent"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function createDataNode(ByVal nodeParent As MyPortfolioNode) As MyPortfolioNode
        ' A data node is a plain MyPortfolioNode under nodeParent; callers set its type and
        ' values afterwards.
        createDataNode = New MyPortfolioNode(nodeParent)
    End Function

    ''' <summary>
    ''' Create a new Data Node with the node type, image index, label and data value given
    ''' </summary>
    ''' <param name="nodeParent"></param>
    ''' <param name="strNodeType"></param>
    ''' <param name="nImageIndex"></param>
    ''' <param name="strLabelPrefix"></param>
    ''' <param name="strLabelValue"></param>
    ''' <param name="strDataValue"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function createDataNode(ByVal nodeParent As MyPortfolioNode, ByVal strNodeType As String, ByVal nImageIndex As Integer, ByVal strLabelPrefix As String, ByVal strLabelValue As String, Optional ByVal strDataValue As String = Nothing) As MyPortfolioNode
        ' The label is prefix: value when a prefix is given, so prefix Locale and value en-US
        ' give Locale: en-US; with no prefix it is the value alone. TextData is strDataValue
        ' when given and otherwise the label value, so the shown value and the stored value
        ' can differ. Both image indices get nImageIndex.
        createDataNode = createDataNode(nodeParent)
        If (createDataNode IsNot Nothing) Then
            createDataNode.NodeType = strNodeType
            createDataNode.ImageIndex = nImageIndex
            createDataNode.SelectedImageIndex = nImageIndex
            createDataNode.Label = CType(IIf(strLabelPrefix IsNot Nothing, String.Format("{0}: {1}", strLabelPrefix, strLabelValue), strLabelValue), String)
            createDataNode.TextData = CType(IIf(strDataValue Is Nothing, strLabelValue, strDataValue), String)
        End If
    End Function

    Public Function createByteDataNode(ByVal nodeParent As MyPortfolioNode, ByVal strNodeType As String, ByVal nImageIndex As Integer, ByVal strLabelPrefix As String, ByVal strLabelValue As String, ByVal arrByteData As Byte()) As MyPortfolioNode
        ' Same label rule as createDataNode, but the payload goes into ByteData and TextData
        ' is not set.
        createByteDataNode = createDataNode(nodeParent)
        If (createByteDataNode IsNot Nothing) Then
            createByteDataNode.NodeType = strNodeType
            createByteDataNode.ImageIndex = nImageIndex
            createByteDataNode.SelectedImageIndex = nImageIndex
            createByteDataNode.Label = CType(IIf(strLabelPrefix IsNot Nothing, String.Format("{0}: {1}", strLabelPrefix, strLabelValue), strLabelValue), String)
            createByteDataNode.ByteData = arrByteData
        End If
    End Function

    ''' <summary>
    ''' Gives a new solution under nodeParent with a fresh solution ID. It is stamped with the
    ''' current licence's activation key, user and full name, the framework version and the
    ''' local creation time; legacy imports and clones do not go through here.
    ''' </summary>
    Public Function createSolutionNode(ByVal nodeParent As MyPortfolioNode) As MyPortfolioSolution
        Dim solution As MyPortfolioSolution = New MyPortfolioSolution(nodeParent)
        Dim licManager As LicenseManager = LicenseManager.getInstance()
        solution.updateSolutionID()
        solution.ActivationID = CType(licManager.getActivationKey(), String)
        solution.FrameworkVersion = AssemblyUtil.Instance.getSynergyFrameworkVersion().ToString()
        solution.CreatedBy = CType(licManager.getLicenseUser(), String)
        solution.CreatedByFullName = CType(licManager.getLicenseUserFullName(), String)
        solution.CreatedDate = Date.Now
        createSolutionNode = solution
    End Function

    ''' <summary>
    ''' Copies by serialising mpNode with toXML and parsing the result with the current-format
    ''' parser, so the copy has no parent and shares no node objects with the source. Only what
    ''' toXML writes and initFromXML reads carries over. Malformed output makes InnerXml throw
    ''' an XmlException.
    ''' </summary>
    Public Function cloneNode(ByVal mpNode As MyPortfolioNode) As MyPortfolioNode
        Dim xmlDoc As New XmlDocument
        xmlDoc.InnerXml = mpNode.toXML("")
        Dim xNode As XmlNode = xmlDoc.DocumentElement
        If (xNode Is Nothing) Then
            xNode = xmlDoc.FirstChild
        End If
        cloneNode = createNodeFromXml(xNode)
    End Function

#End Region

#End Region


#Region "Factory and tracking methods"

    ''' <summary>
    ''' Builds an empty portfolio: an All Projects root with My Projects, Templates and Modeling
    ''' folders. fdUsage is reused, so afterwards each folder is reachable only through mpRoot,
    ''' the parent handed to its constructor.
    ''' </summary>
    Public Function createNewPortfolio() As MyPortfolioRoot
        Dim mpRoot As MyPortfolioRoot = New MyPortfolioRoot
        mpRoot.Label = "All Projects"
        Dim fdUsage As MyPortfolioFolder = New MyPortfolioFolder(mpRoot, True)
        fdUsage.Label = "My Projects"
        fdUsage = New MyPortfolioFolder(mpRoot, True)
        fdUsage.Label = "Templates"
        fdUsage = New MyPortfolioFolder(mpRoot, True)
        fdUsage.Label = "Modeling"
        Return mpRoot
    End Function

#End Region

#Region "Object display methods"

    ''' <summary>
    ''' Generates a treeview-compatible node based on the node and then recursively calls this function for it's children
    ''' </summary>
    ''' <param name="mprNode">The source data for filling in the treenode</param>
    ''' <param name="tnParentNode">The parent node in the tree of the node being generated here
    ''' If this is passed in, it will automatically be added to the tree; otherwise it should be added to the tree by the calling function</param>
    ''' <returns>System.Windows.Forms.TreeNode - The newly generated or updated treenode</returns>
    ''' <remarks>This function also calls itself recursively for each generated node's own children lists</remarks>
    Public Function createTreeNode(ByVal mprNode As MyPortfolioNode, Optional ByVal tnParentNode As TreeNode = Nothing, Optional ByVal bDisplayAll As Boolean = False, Optional ByVal bDisplayDataDetails As Boolean = True) As TreeNode
        ' A hidden node returns Nothing and its whole subtree is skipped, even children that
        ' would be visible on their own.
        createTreeNode = Nothing
        If (getDisplayNode(mprNode, bDisplayAll, bDisplayDataDetails)) Then
            Dim mprLabel As String = mprNode.Label
            ' Long labels are cut for display only: a 60-character label shows its first 50
            ' characters plus ..., while the model node in Tag keeps the full text.
            If (mprLabel.Length > 50) Then
                mprLabel = mprLabel.Substring(0, 50) + "..."
            End If
            createTreeNode = New TreeNode()
            createTreeNode.Text = mprLabel
            createTreeNode.Tag = mprNode
            createTreeNode.ImageIndex = mprNode.ImageIndex
            createTreeNode.SelectedImageIndex = mprNode.SelectedImageIndex

            Dim bDisplayChildren As Boolean = getDisplayChildNodes(mprNode, bDisplayAll, bDisplayDataDetails)
            If (bDisplayChildren) Then
                If (mprNode.Children IsNot Nothing) Then
                    Dim nodeChild As MyPortfolioNode
                    Dim tnaChild As TreeNode
                    For Each nodeChild In mprNode.Children
                        ' Each child adds itself to this tree node through tnParentNode, so
                        ' the subtree is complete before this node is added to its own parent.
                        tnaChild = createTreeNode(nodeChild, createTreeNode, bDisplayAll, bDisplayDataDetails)
                    Next
                End If
            End If

            ' Only the top-level caller, which passes no parent, must add the returned node to
            ' the view itself.
            If (tnParentNode IsNot Nothing) Then
                tnParentNode.Nodes.Add(createTreeNode)
            End If
        End If
    End Function

    ''' <summary>
    ''' Generates a treeview-compatible node based on the node and then recursively calls this function for it's children
    ''' </summary>
    ''' <param name="mprNode">The source data for filling in the treenode</param>
    ''' <param name="tnParentNode">The parent node in the tree of the node being generated here
    ''' If this is passed in, it will automatically be added to the tree; otherwise it should be added to the tree by the calling function</param>
    ''' <returns>TreeNodeAdv - The newly generated or updated treenode</returns>
    ''' <remarks>This function also calls itself recursively for each generated node's own children lists</remarks>
    Public Function createTreeNodeAdv(ByVal mprNode As MyPortfolioNode, Optional ByVal tnParentNode As TreeNodeAdv = Nothing, Optional ByVal bDisplayAll As Boolean = False, Optional ByVal bDisplayDataDetails As Boolean = True) As TreeNodeAdv
        ' Same walk and rules as createTreeNode, but for TreeNodeAdv. It also sets images for
        ' the open, closed and leaf states and marks authoritative data roots and As Built
        ' solutions.
        createTreeNodeAdv = Nothing
        If (getDisplayNode(mprNode, bDisplayAll, bDisplayDataDetails)) Then
            Dim mprLabel As String = mprNode.Label
            If (mprLabel.Length > 50) Then
                mprLabel = mprLabel.Substring(0, 50) + "..."
            End If
            createTreeNodeAdv = New TreeNodeAdv()
            createTreeNodeAdv.Text = mprLabel
            createTreeNodeAdv.Tag = mprNode
            ' Leaf and closed states show ImageIndex and the expanded state shows
            ' SelectedImageIndex.
            createTreeNodeAdv.NoChildrenImgIndex = mprNode.ImageIndex
            createTreeNodeAdv.ClosedImgIndex = mprNode.ImageIndex
            createTreeNodeAdv.OpenImgIndex = mprNode.SelectedImageIndex
            Dim iLeftImageIndices() As Integer
            Dim bAuthoritative As Boolean = False
            Dim bDisplayChildren As Boolean = getDisplayChildNodes(mprNode, bDisplayAll, bDisplayDataDetails)
            If (TypeOf (mprNode) Is MyPortfolioDataRootNode) Then
                Dim mpnDataRoot As MyPortfolioDataRootNode = CType(mprNode, MyPortfolioDataRootNode)
                ' Displaying a data root replaces its Location with a new MyPortfolioLocation
                ' every time the tree is built, whether or not its children are shown.
                mpnDataRoot.Location = New MyPortfolioLocation(mpnDataRoot) ' restores to auto-follow GaldaLor active location
                bAuthoritative = mpnDataRoot.Authoritative
            ElseIf (TypeOf (mprNode) Is MyPortfolioSolution) Then
                Dim mpsnSolution As MyPortfolioSolution = CType(mprNode, MyPortfolioSolution)
                bAuthoritative = (mpsnSolution.SolutionState = "As Built")
            End If
            ' Authoritative nodes get a left-hand image and dark green text; other nodes keep
            ' the defaults.
            If (bAuthoritative) Then
                iLeftImageIndices = New Integer() {33}
                createTreeNodeAdv.LeftImageIndices = iLeftImageIndices
                createTreeNodeAdv.TextColor = Color.DarkGreen
            End If
            Dim mpnChild As MyPortfolioNode
            If (bDisplayChildren) Then
                If (mprNode.Children IsNot Nothing) Then
                    Dim chlNode As TreeNodeAdv
                    For Each mpnChild In mprNode.Children
                        chlNode = createTreeNodeAdv(mpnChild, createTreeNodeAdv, bDisplayAll, bDisplayDataDetails)
                    Next
                End If
            End If

            If (tnParentNode IsNot Nothing) Then
                tnParentNode.Nodes.Add(createTreeNodeAdv)
            End If
        End If
    End Function

    Private Function getDisplayChildNodes(ByVal mpNode As MyPortfolioNode, ByVal bDisplayAll As Boolean, ByVal bDisplayDataDetails As Boolean) As Boolean
        getDisplayChildNodes = False
        If (mpNode IsNot Nothing) Then
            ' Children are shown when there are any and either bDisplayAll is set or the node
            ' does not hide them.
            getDisplayChildNodes = mpNode.HasChildren And (bDisplayAll Or (Not mpNode.HideChildren))
            ' For data roots and appointments this is replaced by bDisplayDataDetails alone,
            ' ignoring HideChildren and bDisplayAll; the callers still check Children for
            ' Nothing.
            If (TypeOf (mpNode) Is MyPortfolioDataRootNode Or TypeOf (mpNode) Is MyPortfolioAppointment) Then
                getDisplayChildNodes = bDisplayDataDetails
            End If
        End If
    End Function

    Private Function getDisplayNode(ByVal mpNode As MyPortfolioNode, ByVal bDisplayAll As Boolean, ByVal bDisplayDataDetails As Boolean) As Boolean
        getDisplayNode = False
        If (mpNode IsNot Nothing) Then
            ' Starts from HideNode, which bDisplayAll overrides.
            getDisplayNode = bDisplayAll Or (Not mpNode.HideNode)
            ' Solution data is shown only according to bDisplayDataDetails, so with
            ' bDisplayAll True and bDisplayDataDetails False it is still hidden. A data
            ' container directly under a solution follows the same flag when its first child
            ' is solution data. Only that first child is checked, and any other container
            ' keeps the HideNode result.
            If (TypeOf (mpNode) Is MyPortfolioSolutionData) Then
                getDisplayNode = bDisplayDataDetails
            ElseIf (TypeOf (mpNode) Is MyPortfolioDataContainer AndAlso mpNode.Parent IsNot Nothing AndAlso TypeOf mpNode.Parent Is MyPortfolioSolution) Then
                If mpNode.HasChildren AndAlso TypeOf mpNode.Children(0) Is MyPortfolioSolutionData Then
                    Return bDisplayDataDetails
                End If
            End If
        End If
    End Function

#End Region

End Class
