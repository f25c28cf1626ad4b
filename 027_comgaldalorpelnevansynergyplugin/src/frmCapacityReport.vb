Imports com.galdalor.pelnevan.synergy.pluginAPI

''' <summary>
''' The 'Capacity Report" form displays capacity information.
''' </summary>
Public Class frmCapacityReport
    Inherits frmComparisonReport
    ''' <summary>
    ''' mpSource defaults to Nothing, so the form can be opened as a new report. Both arguments
    ''' go straight to the base constructor, and nothing else is stored here.
    ''' </summary>
    Public Sub New(ByVal plugin As SynergyPlugin, Optional ByVal mpSource As MyPortfolioDataRootNode = Nothing)
        MyBase.New(plugin, mpSource)
    End Sub
    ''' <summary>
    ''' Determines whether a given node should be displayed in the data grid and consequently
    ''' whether it should contribute information to any of the charts.
    ''' </summary>
    ''' <param name="mpNode">The node being queried.</param>
    ''' <returns>True if the node should be displayed in the grid and contribute to the charts.</returns>
    Protected Overrides Function includeNodeInReport(ByVal mpNode As MyPortfolioNode) As Boolean
        ' Starting at False means any node that fails either test below is left out of the
        ' grid and the charts.
        Dim retVal As Boolean = False

        ' GetType() Is compares exact types, so a node whose class derives from
        ' MyPortfolioDataRootNode is excluded, which a TypeOf check would not do.
        If mpNode.GetType() Is GetType(MyPortfolioDataRootNode) Then
            Dim node As MyPortfolioDataRootNode = DirectCast(mpNode, MyPortfolioDataRootNode)
            ' This matches the ad-hoc visualizer's plugin ID, not this plugin's own PLUGIN_ID.
            ' The = comparison follows Option Compare, which is Binary and case-sensitive by
            ' default.
            If node.Specifications.PluginID = "com.galdalor.pelnevan.synergy.AdHocCapacityVisualizerPlugin" Then
                retVal = True
            End If
        End If
        Return retVal
    End Function
End Class
