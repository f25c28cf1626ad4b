Public Class MyPortfolioHardware
    Inherits MyPortfolioNode

    Public Sub New(ByVal nodeParent As MyPortfolioNode)
        MyBase.New(nodeParent)
        ImageIndex = SynergyImages.MyPortfolioImage.Server
        SelectedImageIndex = ImageIndex
    End Sub

    Friend Overrides ReadOnly Property XmlTagName() As String
        Get
            Return "Hardware"
        End Get
    End Property

End Class
