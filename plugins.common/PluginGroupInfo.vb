''' <summary>
''' A group of plug-ins (SynergyBasePlugin.PLUGIN_GROUP_1, PLUGIN_GROUP_2).
''' </summary>
Public Class PluginGroupInfo
End Class
