''' <summary>
''' A services node, shown with the hard-hat image and saved as a Services element; isValidParent
''' accepts only a solution as its parent, so it goes nowhere else.
''' </summary>
Public Class MyPortfolioServices
    Inherits MyPortfolioNode

    Public Sub New(ByVal nodeParent As MyPortfolioNode)
        MyBase.New(nodeParent)
        ImageIndex = SynergyImages.MyPortfolioImage.HardHatMale
        SelectedImageIndex = ImageIndex
    End Sub

    Friend Overrides ReadOnly Property XmlTagName() As String
        Get
            Return "Services"
        End Get
    End Property

    Public Overrides ReadOnly Property isValidParent(ByVal parentNode As MyPortfolioNode) As Boolean
        Get
            Return TypeOf parentNode Is MyPortfolioSolution
        End Get
    End Property

End Class
