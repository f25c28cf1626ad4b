Imports com.galdalor.pelnevan.synergy.pluginAPI

''' <summary>
''' The Exchange sizing tool: the sizing page under the base address the context picks.
''' </summary>
Public Class frmPerformanceSizingExchange
    Inherits frmPerformanceSizing

    Public Sub New(ByVal plugin As SynergyPlugin, Optional ByVal mpSource As MyPortfolioDataRootNode = Nothing)
        MyBase.New(plugin, mpSource)
    End Sub

    Protected Overrides Function GetHomePageRelativeURL(ByVal context As ISynergyPluginOwner.FrameworkContext) As String
        Return "exchange/index.html"
    End Function

End Class

''' <summary>
''' The Database sizing tool: the sizing page under the base address the context picks.
''' </summary>
Public Class frmPerformanceSizingDatabase
    Inherits frmPerformanceSizing

    Public Sub New(ByVal plugin As SynergyPlugin, Optional ByVal mpSource As MyPortfolioDataRootNode = Nothing)
        MyBase.New(plugin, mpSource)
    End Sub

    Protected Overrides Function GetHomePageRelativeURL(ByVal context As ISynergyPluginOwner.FrameworkContext) As String
        Return "database/index.html"
    End Function

End Class

''' <summary>
''' The CIFS sizing tool: the sizing page under the base address the context picks.
''' </summary>
Public Class frmPerformanceSizingCIFS
    Inherits frmPerformanceSizing

    Public Sub New(ByVal plugin As SynergyPlugin, Optional ByVal mpSource As MyPortfolioDataRootNode = Nothing)
        MyBase.New(plugin, mpSource)
    End Sub

    Protected Overrides Function GetHomePageRelativeURL(ByVal context As ISynergyPluginOwner.FrameworkContext) As String
        Return "cifs/index.html"
    End Function

End Class

''' <summary>
''' The Custom Applications sizing tool: the sizing page under the base address the context picks.
''' </summary>
Public Class frmPerformanceSizingCustomApplications
    Inherits frmPerformanceSizing

    Public Sub New(ByVal plugin As SynergyPlugin, Optional ByVal mpSource As MyPortfolioDataRootNode = Nothing)
        MyBase.New(plugin, mpSource)
    End Sub

    Protected Overrides Function GetHomePageRelativeURL(ByVal context As ISynergyPluginOwner.FrameworkContext) As String
        Return "customApplications/index.html"
    End Function

End Class
