''' <summary>
''' Searches of a My Portfolio tree.
''' </summary>
Public Class MyPortfolioUtil

    ''' <summary>
    ''' The nearest solution at or above mpNode, or Nothing.
    ''' </summary>
    Public Shared Function findContainingSolution(ByVal mpNode As MyPortfolioNode) As MyPortfolioSolution
        Do While mpNode IsNot Nothing
            If TypeOf mpNode Is MyPortfolioSolution Then Return CType(mpNode, MyPortfolioSolution)
            mpNode = mpNode.Parent
        Loop
        Return Nothing
    End Function

    ''' <summary>
    ''' Adds to alFound every data root node at or below mpNode, or only the authoritative ones.
    ''' </summary>
    Public Shared Sub findDataRootNodes(ByVal mpNode As MyPortfolioNode, ByVal alFound As ArrayList, ByVal bAuthoritativeOnly As Boolean)
        If mpNode Is Nothing Then Return
        If TypeOf mpNode Is MyPortfolioDataRootNode Then
            If Not bAuthoritativeOnly OrElse CType(mpNode, MyPortfolioDataRootNode).Authoritative Then alFound.Add(mpNode)
        End If
        If mpNode.HasChildren Then
            For Each mpChild As MyPortfolioNode In mpNode.Children
                findDataRootNodes(mpChild, alFound, bAuthoritativeOnly)
            Next
        End If
    End Sub

    Public Shared Sub findAuthoritativeDataRootNodes(ByVal mpNode As MyPortfolioNode, ByVal alFound As ArrayList)
        findDataRootNodes(mpNode, alFound, True)
    End Sub

    ''' <summary>
    ''' The first solution at or below mpRoot with the given ID, or Nothing.
    ''' </summary>
    Public Shared Function findSolution(ByVal strSolutionID As String, ByVal mpRoot As MyPortfolioNode) As MyPortfolioSolution
        If mpRoot Is Nothing Then Return Nothing
        If TypeOf mpRoot Is MyPortfolioSolution AndAlso CType(mpRoot, MyPortfolioSolution).SolutionID = strSolutionID Then
            Return CType(mpRoot, MyPortfolioSolution)
        End If
        If mpRoot.HasChildren Then
            For Each mpChild As MyPortfolioNode In mpRoot.Children
                Dim mpFound As MyPortfolioSolution = findSolution(strSolutionID, mpChild)
                If mpFound IsNot Nothing Then Return mpFound
            Next
        End If
        Return Nothing
    End Function

End Class
