Imports com.galdalor.pelnevan.synergy.plugins.common
Imports com.galdalor.pelnevan.synergy.pluginAPI

''' <summary>
''' Each override hands the base class a fixed value, so every getter holds no state and gives
''' the same answer on every call.
''' </summary>
Public Class DeduplicationVisualizerPlugin
    Inherits SynergyBasePlugin

    Public Const PLUGIN_ID = "com.galdalor.pelnevan.synergy.DeduplicationVisualizerPlugin"
    ''' <summary>
    ''' Untyped literal constants take Integer here; this one is six above Integer.MinValue and
    ''' is passed out unchanged by getCommandLinkOrder.
    ''' </summary>
    Const PLUGIN_ORDER = -2147483642
    Const PLUGIN_NAME = "Deduplication Visualizer"

    ''' <summary>
    ''' The empty parameterless constructor leaves all setup to the base class constructor,
    ''' which it calls implicitly.
    ''' </summary>
    Sub New()
    End Sub

    Public Overrides Sub initPlugin()
        'nothing to do
    End Sub

    Public Overrides Function getPluginId() As String
        Return PLUGIN_ID
    End Function

    Public Overrides Function getPluginName() As String
        Return PLUGIN_NAME
    End Function

    Public Overrides Function getCommandLinkCategory() As SynergyPluginCategory
        Return SynergyPluginCategory.CMD_LINK_CAT_CONFIG_MANAGEMENT_INFO
    End Function

    Public Overrides Function getCommandLinkBitmap() As System.Drawing.Bitmap
        Return My.Resources.resDeduplicationVisualizer.IMG_CMD_LINK
    End Function

    Public Overrides Function getCommandLinkOrder() As Integer
        Return PLUGIN_ORDER
    End Function

    Public Overrides Function getMenuItemBitmap() As System.Drawing.Bitmap
        Return My.Resources.resDeduplicationVisualizer.IMG_MENU_ITEM
    End Function

    Protected Overrides Function getMyPortfolioRootId() As String
        'do not add content in My Portfolio
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns the form's Type rather than an instance, so creating and showing the form is
    ''' left to the caller.
    ''' </summary>
    Public Overrides Function getFormType() As System.Type
        Return GetType(frmDeDupulicationVisualizer)
    End Function

    Protected Overrides Function getPluginFeatureId() As Integer
        Return SynergyPluginFeatureID.DEDUPLICATION_VISUALIZER
    End Function

    ''' <summary>
    ''' PLUGIN_GROUP_1 is not declared here; it comes from the base class or the imported
    ''' namespaces.
    ''' </summary>
    Protected Overrides Function getPluginGroupInfo() As PluginGroupInfo
        Return PLUGIN_GROUP_1
    End Function

End Class
