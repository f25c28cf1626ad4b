''' <summary>
''' Chooses the details handler for a portfolio node through a lazily created shared factory. A data
''' root node asks the plugin named by its specifications' PluginID, and falls back to
''' DefaultPluginDetailsHandler when the plugin is missing or returns Nothing. A solution node gets
''' DefaultSolutionDetailsHandler. Any other node, or Nothing, gets
''' DefaultMyPortfolioDetailsHandler, so createHandler never returns Nothing.
''' </summary>
Public Class MyPortfolioDetailsHandlerFactory
#Region "private members"
    Private Shared objLock As New Object
    Private Shared mpdhfInstance As MyPortfolioDetailsHandlerFactory = Nothing
#End Region

#Region "construction"
    Public Shared ReadOnly Property Instance() As MyPortfolioDetailsHandlerFactory
        Get
            SyncLock objLock
                If mpdhfInstance Is Nothing Then
                    mpdhfInstance = New MyPortfolioDetailsHandlerFactory
                End If
            End SyncLock
            Return mpdhfInstance
        End Get
    End Property
#End Region

#Region "public methods"
    Public Function createHandler(ByVal mpNode As pluginAPI.MyPortfolioNode) As pluginAPI.IMyPortfolioDetailsHandler
        Dim mpdhHandler As pluginAPI.IMyPortfolioDetailsHandler = Nothing
        If mpNode IsNot Nothing Then
            ' Data root nodes are tested first; a node matching neither type falls through to the
            ' general default below.
            If TypeOf mpNode Is pluginAPI.MyPortfolioDataRootNode Then
                Dim mprnNode As pluginAPI.MyPortfolioDataRootNode = CType(mpNode, pluginAPI.MyPortfolioDataRootNode)
                Dim spmManager As pluginAPI.SynergyPluginManager = pluginAPI.SynergyPluginManager.getInstance
                Dim spPlugin As pluginAPI.SynergyPlugin = spmManager.getPluginById(mprnNode.Specifications.PluginID)
                If spPlugin IsNot Nothing Then
                    mpdhHandler = spPlugin.getMyPortfolioDetailsHandler(mpNode)
                End If
                'no details handler returned, use the default
                If mpdhHandler Is Nothing Then
                    mpdhHandler = DefaultPluginDetailsHandler.Instance
                End If
            ElseIf TypeOf mpNode Is pluginAPI.MyPortfolioSolution Then
                mpdhHandler = DefaultSolutionDetailsHandler.Instance
            End If
        End If
        ' This final fallback covers a null node and any node type not matched above.
        If mpdhHandler Is Nothing Then
            mpdhHandler = DefaultMyPortfolioDetailsHandler.Instance
        End If
        Return mpdhHandler
    End Function
#End Region
End Class
