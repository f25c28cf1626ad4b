Imports com.galdalor.pelnevan.synergy.pluginAPI

''' <summary>
''' Base of the capacity plug-ins: each names the licensed feature it stands for and the group it
''' belongs to.
''' </summary>
Public MustInherit Class SynergyBasePlugin
    Inherits SynergyPlugin

    Public Shared ReadOnly PLUGIN_GROUP_1 As New PluginGroupInfo()
    Public Shared ReadOnly PLUGIN_GROUP_2 As New PluginGroupInfo()

    Protected MustOverride Function getPluginFeatureId() As Integer

    Protected MustOverride Function getPluginGroupInfo() As PluginGroupInfo

End Class
