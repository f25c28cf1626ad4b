Imports System.Collections.Generic
Imports System.Xml
Imports System.Web

Imports com.galdalor.pelnevan.synergy.common
Imports com.galdalor.pelnevan.synergy.licensing

Public Class MyPortfolioNode

#Region "Class Constants"

    ''' <summary>
    ''' What a data node shows, passed by the plug-ins as its image index.
    ''' </summary>
    Public Enum DataContentType
        DisplayLabelOnly = 0
        IdOnly = 1
    End Enum

    ''' <summary>
    ''' Default element name that XmlTagName returns, used by toXML for the start and end tags and
    ''' matched by FindChildNodeByTagName unless a subclass overrides XmlTagName.
    ''' </summary>
    Friend Const DATA_XML_TAG_NAME As String = "Data"
    ''' <summary>
    ''' Added once per nesting level in toXML: a root's properties sit at three spaces, a child's at
    ''' six and a grandchild's at nine.
    ''' </summary>
    Private Const XML_INDENT As String = "   "

#End Region

#Region "Private Instance variables"

    ''' <summary>
    ''' Only the constructor and the Parent setter assign this, and each also adds the node to the
    ''' parent's Children list, which keeps the two links in step.
    ''' </summary>
    Private mpnParent As MyPortfolioNode = Nothing
    ''' <summary>
    ''' Created only when AllowChildren is True. Otherwise it stays Nothing, and every member that
    ''' walks children checks for that first.
    ''' </summary>
    Private lstChildren As MyPortfolioNodeList = Nothing

    ''' <summary>
    ''' These string fields must start non-Nothing, because setString assigns only when the
    ''' destination is not Nothing; a field starting as Nothing would ignore every setter call.
    ''' </summary>
    Private strNodeType As String = String.Empty
    Private nImageIndex As Integer = 0
    ''' <summary>
    ''' Copied from nImageIndex when the fields are initialised, so it starts at 0. Later changes to
    ''' ImageIndex do not carry over.
    ''' </summary>
    Private nSelectedImageIndex As Integer = nImageIndex
    Private strLabel As String = String.Empty
    Private strTextData As String = String.Empty
    ''' <summary>
    ''' Nothing means no binary payload. getXmlProperty leaves out any element whose value is empty,
    ''' so empty data writes no ByteData element.
    ''' </summary>
    Private arrByteData() As Byte = Nothing

    ''' <summary>
    ''' Read by HasVisibleChildren and saved to XML; nothing in this class acts on HideChildren
    ''' except saving and loading it.
    ''' </summary>
    Private bHideNode As Boolean = False
    Private bHideChildren As Boolean = False
    ''' <summary>
    ''' When False, toXML writes nothing for this node or its subtree. Persist is never written to
    ''' XML, so a node loaded by initFromXML keeps its default of True.
    ''' </summary>
    Private bPersistNode As Boolean = True

#End Region

#Region "Constructors"

    '''
    ''' Constructs a new instance with an optional parent.
    '''
    Friend Sub New(ByVal nodeParent As MyPortfolioNode)
        MyBase.New()

        ' AllowChildren is Overridable, so a subclass that returns False gets no list, and no node
        ' can attach to it through the constructor.
        If (AllowChildren) Then
            lstChildren = New MyPortfolioNodeList()
        End If

        ' Add this node to the parent
        If (nodeParent IsNot Nothing) Then
            Dim bValid As Boolean = False

            ' The node joins the parent only if the parent allows children and has a list;
            ' otherwise it silently stays parentless. This runs in the base constructor, so the
            ' node is already in the parent's list before any subclass constructor body runs.
            If (nodeParent.AllowChildren) Then
                If (nodeParent.Children IsNot Nothing) Then
                    nodeParent.Children.Add(Me)
                    mpnParent = nodeParent

                    bValid = True
                End If
            End If
        End If

    End Sub

#End Region

    ''' 
    ''' Generates a globally unique ID to represent this device.
    ''' 
    Friend Shared Function generateUniqueID() As String

        ' The ID joins the activation key, a new GUID and the current Unix time with "$$$", giving
        ' the form key$$$guid$$$time. Two calls on one machine in the same second differ only in
        ' the GUID part.
        Dim strActivation As String = CStr(LicenseManager.getInstance().getActivationKey())
        Dim strGUID As String = Guid.NewGuid().ToString()
        Dim nUnixTime As Integer = TimeUtil.getUnixTime()

        Dim strID As String = String.Format("{0}$$${1}$$${2}", strActivation, strGUID, nUnixTime)

        Return strID
    End Function

    ''' <summary>
    ''' With bReuseIfExists True, the first direct child of that type is updated in place; otherwise
    ''' the factory always builds a new child, so repeated calls without reuse add duplicate
    ''' children of the same type.
    ''' </summary>
    Protected Function createDataNode(ByVal strNodeType As String, ByVal nImageIndex As Integer, ByVal strLabelPrefix As String, ByVal strLabelValue As String, Optional ByVal strDataValue As String = Nothing, Optional ByVal bReuseIfExists As Boolean = False) As MyPortfolioNode

        Dim tpnNewData As MyPortfolioNode = Nothing

        ' Check if it's already present
        If (bReuseIfExists) Then tpnNewData = FindChildNodeByType(strNodeType)

        If (tpnNewData Is Nothing) Then
            tpnNewData = MyPortfolioNodeFactory.Instance.createDataNode(Me, strNodeType, nImageIndex, strLabelPrefix, strLabelValue, strDataValue)
        Else
            tpnNewData.ImageIndex = nImageIndex
            ' Builds the label as "prefix: value", so prefix "Locale" and value "English" give
            ' "Locale: English". A Nothing prefix leaves the value alone. SelectedImageIndex is
            ' not touched on this path.
            tpnNewData.Label = CStr(IIf(strLabelPrefix IsNot Nothing, String.Format("{0}: {1}", strLabelPrefix, strLabelValue), strLabelValue))
            ' A Nothing data value becomes String.Empty through setString.
            tpnNewData.TextData = strDataValue
        End If

        Return tpnNewData
    End Function

#Region "Properties"

    '''
    ''' Get/Set the parent of this node. Setting a new value will automatically remove this node from any existing parent,
    ''' add it to the new parent.
    '''
    Public Property Parent() As MyPortfolioNode
        Get
            Return mpnParent
        End Get

        Set(ByVal value As MyPortfolioNode)
            ' Remove from existing parent (if we have one)
            If (mpnParent IsNot Nothing) Then
                ' List.Remove drops only the first occurrence of this node. Setting the same
                ' parent again removes the node and re-adds it, which moves it to the end of the
                ' sibling list.
                mpnParent.Children.Remove(Me)
            End If

            ' Add to new parent
            mpnParent = Nothing
            ' The new value is joined only if it allows children and has a Children list;
            ' otherwise the node stays parentless, as in the constructor. isValidParent is not
            ' consulted here.
            If (value IsNot Nothing AndAlso value.AllowChildren AndAlso value.Children IsNot Nothing) Then
                mpnParent = value
                mpnParent.Children.Add(Me)
            End If
        End Set
    End Property

    '
    ' Will *any* nodes allow children?
    '
    Public Overridable ReadOnly Property AllowChildren() As Boolean
        Get
            Return True
        End Get
    End Property

    '
    ' Will *any* nodes allow folders to be added?
    '
    Public Overridable ReadOnly Property AllowFolders() As Boolean
        Get
            Return False
        End Get
    End Property

    '
    ' Will *any* nodes allow solutions to be added?
    '
    Public Overridable ReadOnly Property AllowSolutions() As Boolean
        Get
            Return False
        End Get
    End Property

    '
    ' Is this child valid for the given parent?
    '
    Public Overridable ReadOnly Property isValidParent(ByVal parentNode As MyPortfolioNode) As Boolean
        Get
            ' The base class rejects every parent. Neither the constructor nor the Parent setter
            ' calls this, so it only matters to callers that ask.
            Return False
        End Get
    End Property

    '
    ' List of children (if any)
    '
    Public ReadOnly Property Children() As MyPortfolioNodeList
        Get
            ' Returns the live list. Adding or removing items through it does not update the
            ' children's mpnParent, unlike the Parent setter.
            Return lstChildren
        End Get
    End Property

    '
    ' Additional user-defined data (all private)
    '
    Public Property NodeType() As String
        Get
            Return strNodeType
        End Get
        Set(ByVal Value As String)
            ' setString stores Nothing as String.Empty, so NodeType, Label and TextData never read
            ' back as Nothing.
            setString(strNodeType, Value)
        End Set
    End Property

    Public Property ImageIndex() As Integer
        Get
            Return nImageIndex
        End Get
        Set(ByVal Value As Integer)
            nImageIndex = Value
        End Set
    End Property

    Public Property SelectedImageIndex() As Integer
        Get
            Return nSelectedImageIndex
        End Get
        Set(ByVal Value As Integer)
            nSelectedImageIndex = Value
        End Set
    End Property

    Public Property Label() As String
        Get
            Return strLabel
        End Get
        Set(ByVal Value As String)
            setString(strLabel, Value)
        End Set
    End Property

    Public Property TextData() As String
        Get
            Return strTextData
        End Get
        Set(ByVal Value As String)
            setString(strTextData, Value)
        End Set
    End Property

    Public Property ByteData() As Byte()
        Get
            Return arrByteData
        End Get
        Set(ByVal Value As Byte())
            ' Stores the caller's array reference, so later changes to that array show up here and
            ' in any later toXML output.
            arrByteData = Value
        End Set
    End Property

    Public Property HideNode() As Boolean
        Get
            Return bHideNode
        End Get
        Set(ByVal value As Boolean)
            bHideNode = value
        End Set
    End Property

    Public Property HideChildren() As Boolean
        Get
            Return bHideChildren
        End Get
        Set(ByVal value As Boolean)
            bHideChildren = value
        End Set
    End Property

    Public Property Persist() As Boolean
        Get
            Return bPersistNode
        End Get
        Set(ByVal value As Boolean)
            bPersistNode = value
        End Set
    End Property

    ''' <summary>
    ''' True as soon as one direct child has HideNode False. Grandchildren and HideChildren are not
    ''' considered, and a missing or empty list gives False.
    ''' </summary>
    Public ReadOnly Property HasVisibleChildren() As Boolean
        Get
            Dim bHasChildren As Boolean = False

            If (Children IsNot Nothing) Then
                For Each mpn As MyPortfolioNode In Children
                    If (Not mpn.HideNode) Then
                        bHasChildren = True
                        Exit For
                    End If
                Next
            End If

            Return bHasChildren
        End Get
    End Property

    ''' <summary>
    ''' Counts hidden children as well, so it can be True while HasVisibleChildren is False.
    ''' </summary>
    Public ReadOnly Property HasChildren() As Boolean
        Get
            Dim bHasChildren As Boolean = False

            If (Children IsNot Nothing) Then
                bHasChildren = Children.Count > 0
            End If

            Return bHasChildren
        End Get
    End Property

#End Region

    '
    ' Quick-and-dirty debug print routine
    '
    Public Overrides Function ToString() As String
        Return Label
    End Function

    '
    ' Name of the XML tag used for this node
    '
    Friend Overridable ReadOnly Property XmlTagName() As String
        Get
            ' Overridden by subclasses to name their element. It decides both the tag toXML writes
            ' and what FindChildNodeByTagName matches.
            Return DATA_XML_TAG_NAME
        End Get
    End Property

    ' Decodes byte data after a call to Get_Child_Element_Text
    Private Function decodeByteData(ByVal strByteData As String) As Byte()
        ' Tries decompressing Base64 first; if that yields Nothing, it falls back to URL-decoding
        ' the raw text. A Nothing or empty input returns Nothing.
        Dim arrByteData() As Byte = Nothing

        If (strByteData IsNot Nothing AndAlso strByteData.Length > 0) Then
            arrByteData = CompressUtil.decompressBase64(strByteData)
            If (arrByteData Is Nothing) Then
                ' Not compressed word data (possibly not even word)
                arrByteData = HttpUtility.UrlDecodeToBytes(strByteData)
            End If
        End If

        Return arrByteData
    End Function

    ''' <summary>
    ''' Writes elements in a fixed order. Label and TextData are URL-encoded so markup characters
    ''' cannot break the XML: "A &amp; B" becomes "A+%26+B". NodeType is written raw, and Persist is
    ''' not written at all.
    ''' </summary>
    Friend Overridable Function getXmlProperties(Optional ByVal strIndent As String = "") As String
        Dim strText As String = String.Empty

        ' Encode individual strings
        Dim strEncodedLabel As String = HttpUtility.UrlEncode(Label)
        Dim strEncodedTextData As String = HttpUtility.UrlEncode(TextData)
        Dim strCompressedByteData As String = CompressUtil.compressBytesToBase64(ByteData)

        strText &= getXmlProperty("NodeType", NodeType, strIndent)
        ' CStr of an integer is never empty, so both image indexes are always written, including
        ' "0".
        strText &= getXmlProperty("ImageIndex", CStr(ImageIndex), strIndent)
        strText &= getXmlProperty("SelectedImageIndex", CStr(SelectedImageIndex), strIndent)
        strText &= getXmlProperty("Label", strEncodedLabel, strIndent)
        strText &= getXmlProperty("TextData", strEncodedTextData, strIndent)
        strText &= getXmlProperty("ByteData", strCompressedByteData, strIndent)
        ' CStr of a Boolean gives "True" or "False", which initFromXML reads back through
        ' Get_Child_Element_Boolean.
        strText &= getXmlProperty("HideNode", CStr(HideNode), strIndent)
        strText &= getXmlProperty("HideChildren", CStr(HideChildren), strIndent)

        Return strText
    End Function

    ''' <summary>
    ''' Returns an empty string when the name is Nothing or the value is Nothing or empty, which
    ''' drops the element. The value is not escaped here, so callers pass already-encoded text.
    ''' Example: ("Label", "A+B", "   ") gives "   &lt;Label&gt;A+B&lt;/Label&gt;" plus a newline.
    ''' </summary>
    Protected Function getXmlProperty(ByVal strNodeName As String, ByVal strNodeValue As String, Optional ByVal strIndent As String = "") As String
        Dim strText As String = String.Empty

        If (strNodeName IsNot Nothing And strNodeValue IsNot Nothing AndAlso strNodeValue.Length > 0) Then
            Dim tstrNodeFormat() As Object = {strIndent, strNodeName, strNodeValue, vbNewLine}
            strText = String.Format("{0}<{1}>{2}</{1}>{3}", tstrNodeFormat)
        End If

        Return strText
    End Function

    '
    ' Similar to ToString, except it serializes the node (and all its children) to XML
    '
    Public Function toXML(Optional ByVal strIndent As String = "") As String
        Dim strText As String = String.Empty

        ' A child with Persist False disappears from the output along with its whole subtree,
        ' while its siblings are still written.
        If (Persist) Then
            Dim strNextIndent As String = strIndent & XML_INDENT

            ' Parse ourself
            strText &= strIndent & "<" & XmlTagName & ">" & vbNewLine

            strText &= getXmlProperties(strNextIndent)

            ' Walk through my children (if any)
            If (Children IsNot Nothing) Then
                For Each mpn As MyPortfolioNode In Children
                    ' Each child is written recursively with one more indent level, so the element
                    ' nesting mirrors the Children tree.
                    strText &= mpn.toXML(strNextIndent)
                Next
            End If

            strText &= strIndent & "</" & XmlTagName & ">" & vbNewLine
        End If

        Return strText
    End Function

    ' 
    ' Attempts to initialize this node from XML (returned from toXML method).  If unsuccessful, this
    ' node is unmodified.
    '
    Friend Overridable Sub initFromXML(ByVal xmlSourceNode As XmlNode)
        ' Reads only the property elements of this element; nested child node elements are not
        ' turned into nodes here. Each field is set independently, so an element that is absent or
        ' fails to parse leaves just that field unchanged.
        If (xmlSourceNode IsNot Nothing) Then
            Dim strType As String = modXmlUtil.Get_Child_Element_Text(xmlSourceNode, "NodeType", False)
            Dim strEncodedLabel As String = modXmlUtil.Get_Child_Element_Text(xmlSourceNode, "Label", False)
            Dim strEncodedTextData As String = modXmlUtil.Get_Child_Element_Text(xmlSourceNode, "TextData", False)
            Dim strCompressedByteData As String = modXmlUtil.Get_Child_Element_Text(xmlSourceNode, "ByteData", False)

            If (strType IsNot Nothing) Then
                NodeType = strType
            End If

            Dim nInteger As Integer = 0
            ' nInteger is assigned only when the helper reports success, so ImageIndex and
            ' SelectedImageIndex change only on a successful read.
            If (modXmlUtil.Get_Child_Element_Integer(xmlSourceNode, "ImageIndex", nInteger)) Then
                ImageIndex = nInteger
            End If
            If (modXmlUtil.Get_Child_Element_Integer(xmlSourceNode, "SelectedImageIndex", nInteger)) Then
                SelectedImageIndex = nInteger
            End If

            If (strEncodedLabel IsNot Nothing AndAlso strEncodedLabel.Length > 0) Then
                ' UrlDecode reverses the encoding from getXmlProperties, turning "+" back into a
                ' space and "%26" back into "&".
                Label = HttpUtility.UrlDecode(strEncodedLabel)
            End If
            If (strEncodedTextData IsNot Nothing AndAlso strEncodedTextData.Length > 0) Then
                TextData = HttpUtility.UrlDecode(strEncodedTextData)
            End If
            If (strCompressedByteData IsNot Nothing AndAlso strCompressedByteData.Length > 0) Then
                ' Goes through decodeByteData, so both compressed Base64 text and plain
                ' URL-encoded bytes load.
                ByteData = decodeByteData(strCompressedByteData)
            End If

            Dim bBoolean As Boolean = False
            If (modXmlUtil.Get_Child_Element_Boolean(xmlSourceNode, "HideNode", bBoolean)) Then
                HideNode = bBoolean
            End If
            If (modXmlUtil.Get_Child_Element_Boolean(xmlSourceNode, "HideChildren", bBoolean)) Then
                HideChildren = bBoolean
            End If
        End If
    End Sub

    Protected Sub setString(ByRef strDest As String, ByVal strValue As String)
        ' Assigns only when the target currently holds a value, which is why every string field
        ' that uses this starts as String.Empty.
        If (strDest IsNot Nothing) Then
            If (strValue IsNot Nothing) Then
                strDest = strValue
            Else
                strDest = String.Empty
            End If
        End If
    End Sub

    ''' <summary>
    ''' Checks every direct child before descending, so with bRecurse True a direct match wins over
    ''' a deeper one. Descent is depth-first in list order. The first match is returned, or Nothing
    ''' when there are no children or no match.
    ''' </summary>
    Public Function FindChildNodeByType(ByVal strType As String, Optional ByVal bRecurse As Boolean = False) As MyPortfolioNode
        Dim mpnDataNode As MyPortfolioNode = Nothing

        If (Children IsNot Nothing) Then
            For Each mpn As MyPortfolioNode In Children
                ' VB string "=" treats Nothing and "" as equal, so searching for Nothing matches a
                ' child whose type is empty.
                If (mpn.NodeType = strType) Then
                    mpnDataNode = mpn
                    Exit For
                End If
            Next

            ' Recurse?
            If (mpnDataNode Is Nothing And bRecurse) Then
                For Each mpn As MyPortfolioNode In Children
                    mpnDataNode = mpn.FindChildNodeByType(strType, bRecurse)
                    If (mpnDataNode IsNot Nothing) Then Exit For
                Next
            End If
        End If

        Return mpnDataNode
    End Function

    ''' <summary>
    ''' Same search order as FindChildNodeByType, but it matches on each child's XmlTagName, so
    ''' subclass nodes can be found by their element name.
    ''' </summary>
    Public Function FindChildNodeByTagName(ByVal strTagName As String, Optional ByVal bRecurse As Boolean = False) As MyPortfolioNode
        Dim mpnDataNode As MyPortfolioNode = Nothing

        If (Children IsNot Nothing) Then
            For Each mpn As MyPortfolioNode In Children
                If (mpn.XmlTagName = strTagName) Then
                    mpnDataNode = mpn
                    Exit For
                End If
            Next

            ' Recurse?
            If (mpnDataNode Is Nothing And bRecurse) Then
                For Each mpn As MyPortfolioNode In Children
                    mpnDataNode = mpn.FindChildNodeByTagName(strTagName, bRecurse)
                    If (mpnDataNode IsNot Nothing) Then Exit For
                Next
            End If
        End If

        Return mpnDataNode
    End Function

    ''' <summary>
    ''' No As clause, so the result is typed Object. Callers in the specifications class wrap it in
    ''' CStr. A missing child yields an empty string, not Nothing.
    ''' </summary>
    Public Function GetChildNodeData(ByVal strChildType As String, Optional ByVal bRecurse As Boolean = False)
        Dim strValue As String = String.Empty
        Dim tpnChild As MyPortfolioNode = FindChildNodeByType(strChildType, bRecurse)
        If (tpnChild IsNot Nothing) Then
            strValue = tpnChild.TextData
        End If
        Return strValue
    End Function
    ''' <summary>
    ''' Searches direct children only and does nothing when no child of that type exists; it never
    ''' creates one. The label changes only when strLabelValue is given: prefix "Version" and value
    ''' "1.2" give "Version: 1.2".
    ''' </summary>
    Public Sub SetChildNodeData(ByVal strChildType As String, ByVal strData As String, Optional ByVal strLabelPrefix As String = Nothing, Optional ByVal strLabelValue As String = Nothing)
        Dim tpnChild As MyPortfolioNode = FindChildNodeByType(strChildType, False)
        If (tpnChild IsNot Nothing) Then
            tpnChild.TextData = strData
            If (strLabelValue IsNot Nothing) Then
                If (strLabelPrefix IsNot Nothing) Then
                    tpnChild.Label = String.Format("{0}: {1}", strLabelPrefix, strLabelValue)
                Else
                    tpnChild.Label = strLabelValue
                End If
            End If
        End If
    End Sub

End Class
