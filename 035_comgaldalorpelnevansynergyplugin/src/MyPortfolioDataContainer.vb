''' <summary>
''' A node that holds other nodes under an element name of its own: the portfolio root, folders,
''' solutions, a data root's Specifications, UserSelections and Results, and a solution's metadata.
''' </summary>
Public Class MyPortfolioDataContainer
    Inherits MyPortfolioNode

    Private strXmlTagName As String

    Public Sub New(ByVal nodeParent As MyPortfolioNode, ByVal strXmlTag As String, ByVal nImageIndex As Integer)
        MyBase.New(nodeParent)
        strXmlTagName = strXmlTag
        ImageIndex = nImageIndex
        SelectedImageIndex = nImageIndex
    End Sub

    Friend Overrides ReadOnly Property XmlTagName() As String
        Get
            Return strXmlTagName
        End Get
    End Property

End Class
