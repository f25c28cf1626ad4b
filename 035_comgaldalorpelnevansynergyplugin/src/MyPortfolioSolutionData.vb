''' <summary>
''' One field of a solution ("Customer Name: Acme"), held in the solution's MetaData container.
''' </summary>
Public Class MyPortfolioSolutionData
    Inherits MyPortfolioNode

    Public Sub New(ByVal nodeParent As MyPortfolioNode)
        MyBase.New(nodeParent)
    End Sub

End Class
