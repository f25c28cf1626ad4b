''' <summary>
''' Any data to be added to My Portfolio must be associated with one of these root nodes.
''' </summary>
Public Class MyPortfolioRoot
    Inherits MyPortfolioDataContainer

    ''' <summary>
    ''' Written out as the DataVersion XML property of the root node.
    ''' </summary>
    Private Const DATA_VERSION = "1.2"
    Friend Const XML_TAG_NAME As String = "MyPortfolio"    'the name of the xml tag that is used to distinquish a root node
    Friend Const OLD_XML_TAG_NAME As String = "nodeAllProjects"    'the value for the xmlTagName that was used prior to release 4.0

    Friend Sub New()
        ' The label comes from the localized resources, and the selected image index differs
        ' from the one passed to the base constructor.
        MyBase.New(Nothing, XML_TAG_NAME, 16)
        SelectedImageIndex = 17
        Label = My.Resources.LBL_MY_PORTFOLIO_ROOT
    End Sub

    Friend Overrides ReadOnly Property XmlTagName() As String
        Get
            Return XML_TAG_NAME
        End Get
    End Property

    Friend ReadOnly Property DataVersion()
        Get
            Return DATA_VERSION
        End Get
    End Property

    ''' <summary>
    ''' Inherited properties are written first, then DataVersion is appended with the same
    ''' indent, so the version always follows them.
    ''' </summary>
    Friend Overrides Function getXmlProperties(Optional ByVal strIndent As String = "") As String
        Dim strProperties As String = MyBase.getXmlProperties(strIndent)
        strProperties &= getXmlProperty("DataVersion", DATA_VERSION, strIndent)
        Return strProperties
    End Function

End Class  'end of MyPortfolioRoot
