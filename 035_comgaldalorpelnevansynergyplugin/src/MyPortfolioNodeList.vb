Imports System.Collections.Generic

''' <summary>
''' Plain list of nodes with no members of its own.
''' </summary>
Public Class MyPortfolioNodeList
    Inherits List(Of MyPortfolioNode)

End Class
