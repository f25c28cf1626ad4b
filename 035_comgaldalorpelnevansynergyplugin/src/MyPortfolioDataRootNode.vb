' A plug-in result node builds its three children once, in the constructor: Specifications, a
' UserSelections container and a Results container. Read-only properties expose them, so callers
' add data under them rather than replacing them. Authoritative reads and writes the flag kept on
' the Specifications. When saving, getXmlProperties writes the PortableModel as XML, compresses it
' and Base64-encodes it into a Model property. initFromXML reverses this, and it rebuilds the
' model only when decompression gives bytes.
Imports System.IO
Imports System.Xml
Imports com.galdalor.pelnevan.synergy.common
Imports com.galdalor.pelnevan.synergy.ModelPortability

''' <summary>
''' The root of one plug-in result: its Specifications, the user's selections and the results,
''' plus an optional portable model of the systems, written compressed with the node.
''' </summary>
Public Class MyPortfolioDataRootNode
    Inherits MyPortfolioNode

    Friend Const XML_TAG_NAME As String = "DataRootNode"

    Private mpdsSpecifications As MyPortfolioDataSpecifications
    Private mpdcUserSelections As MyPortfolioDataContainer
    Private mpdcResults As MyPortfolioDataContainer
    ''' <summary>
    ''' Stays Nothing until a caller sets Location; nothing in this class assigns it.
    ''' </summary>
    Private mplLocation As MyPortfolioLocation = Nothing
    Private pmModel As PortableModel = Nothing

    Public Sub New(ByVal nodeParent As MyPortfolioNode, ByVal plugin As ISynergyPlugin)
        MyBase.New(nodeParent)
        ' With no plug-in the label stays as the base class set it; the plug-in, possibly Nothing,
        ' is still passed on to the Specifications.
        If (plugin IsNot Nothing) Then
            Label = plugin.getPluginName()
        End If
        mpdsSpecifications = New MyPortfolioDataSpecifications(Me, plugin)
        mpdcUserSelections = New MyPortfolioDataContainer(Me, "UserSelections", SynergyImages.MyPortfolioImage.PencilDocument)
        mpdcUserSelections.Label = "User Selections"
        mpdcResults = New MyPortfolioDataContainer(Me, "Results", SynergyImages.MyPortfolioImage.ReportPieChart)
        mpdcResults.Label = "Results"
    End Sub

    Friend Overrides ReadOnly Property XmlTagName() As String
        Get
            Return XML_TAG_NAME
        End Get
    End Property

    Public ReadOnly Property Specifications() As MyPortfolioDataSpecifications
        Get
            Return mpdsSpecifications
        End Get
    End Property

    Public ReadOnly Property UserSelections() As MyPortfolioDataContainer
        Get
            Return mpdcUserSelections
        End Get
    End Property

    Public ReadOnly Property Results() As MyPortfolioDataContainer
        Get
            Return mpdcResults
        End Get
    End Property

    ''' <summary>
    ''' Where this data sits in My Portfolio, once it has been shown there.
    ''' </summary>
    Public Property Location() As MyPortfolioLocation
        Get
            Return mplLocation
        End Get
        Set(ByVal value As MyPortfolioLocation)
            mplLocation = value
        End Set
    End Property

    ''' <summary>
    ''' The authoritative flag of the Specifications.
    ''' </summary>
    Public Property Authoritative() As Boolean
        Get
            Return Specifications.AuthoritativeResult
        End Get
        Set(ByVal value As Boolean)
            Specifications.AuthoritativeResult = value
        End Set
    End Property

    Public Property Model() As PortableModel
        Get
            Return pmModel
        End Get
        Set(ByVal value As PortableModel)
            pmModel = value
        End Set
    End Property

    Friend Overrides Function getXmlProperties(Optional ByVal strIndent As String = "") As String
        Dim strProperties As String = MyBase.getXmlProperties(strIndent)
        If (Model IsNot Nothing) Then
            ' The model is first written to memory so that its bytes can be compressed; ToArray
            ' copies the whole written stream, whatever its position.
            Dim ms As New MemoryStream()
            Model.WriteXml(ms)
            strProperties &= getXmlProperty("Model", CompressUtil.compressBytesToBase64(ms.ToArray()), strIndent)
        End If
        Return strProperties
    End Function

    Friend Overrides Sub initFromXML(ByVal xmlSourceNode As XmlNode)
        MyBase.initFromXML(xmlSourceNode)
        ' When decompression gives no bytes, Model is left unchanged; after construction that is
        ' Nothing, so a node saved without a model loads without one.
        Dim arrModel() As Byte = CompressUtil.decompressBase64(modXmlUtil.Get_Child_Element_Text(xmlSourceNode, "Model", True))
        If (arrModel IsNot Nothing) Then
            Model = New PortableModel()
            ' IgnoreSchema skips any inline schema and reads the data into PortableModel's own
            ' tables, so the model keeps the shape of its typed dataset.
            Model.ReadXml(New MemoryStream(arrModel), System.Data.XmlReadMode.IgnoreSchema)
        End If
    End Sub

    ''' <summary>
    ''' A result may be pasted or dropped under the root, a folder or a solution: the same places
    ''' that notes and appointments accept.
    ''' </summary>
    Public Overrides ReadOnly Property isValidParent(ByVal parentNode As MyPortfolioNode) As Boolean
        Get
            Return TypeOf parentNode Is MyPortfolioRoot OrElse TypeOf parentNode Is MyPortfolioFolder OrElse TypeOf parentNode Is MyPortfolioSolution
        End Get
    End Property

End Class
