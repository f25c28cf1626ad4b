Public Class MyPortfolioNote
    Inherits MyPortfolioNode

    Public Sub New(ByVal nodeParent As MyPortfolioNode)
        MyBase.New(nodeParent)
        ImageIndex = SynergyImages.MyPortfolioImage.Note
        SelectedImageIndex = ImageIndex
    End Sub

    Friend Overrides ReadOnly Property XmlTagName() As String
        Get
            Return "Note"
        End Get
    End Property

End Class
