''' <summary>
''' A software node, shown with the floppy-drive image and saved as a Software element;
''' isValidParent accepts only a solution as its parent, so it goes nowhere else.
''' </summary>
Public Class MyPortfolioSoftware
    Inherits MyPortfolioNode

    Public Sub New(ByVal nodeParent As MyPortfolioNode)
        MyBase.New(nodeParent)
        ImageIndex = SynergyImages.MyPortfolioImage.FloppyDrive
        SelectedImageIndex = ImageIndex
    End Sub

    Friend Overrides ReadOnly Property XmlTagName() As String
        Get
            Return "Software"
        End Get
    End Property

    Public Overrides ReadOnly Property isValidParent(ByVal parentNode As MyPortfolioNode) As Boolean
        Get
            Return TypeOf parentNode Is MyPortfolioSolution
        End Get
    End Property

End Class
