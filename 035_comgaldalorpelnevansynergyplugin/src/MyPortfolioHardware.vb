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

    ' Hardware, software and services belong to a solution, as its menu adds them.
    Public Overrides ReadOnly Property isValidParent(ByVal parentNode As MyPortfolioNode) As Boolean
        Get
            Return TypeOf parentNode Is MyPortfolioSolution
        End Get
    End Property

End Class
