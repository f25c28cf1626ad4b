Imports System.Drawing
Imports com.galdalor.pelnevan.synergy.pluginAPI
Imports com.galdalor.pelnevan.synergy.plugins.common

''' <summary>
''' Industry Comparative Capacity Visualizer Plugin
''' </summary>
Public Class IndustryComparativeCapacityVisualizerPlugin
    Inherits common.SynergyBasePlugin

#Region "Constants"
    Public Const PLUGIN_ID As String = "com.galdalor.pelnevan.synergy.IndustryComparativeCapacityVisualizerPlugin"
    ''' <summary>
    ''' Returned by getCommandLinkOrder. It is five above the smallest Integer, so it sits near the
    ''' very bottom of the integer range. Adding 5 to MinValue cannot overflow.
    ''' </summary>
    Private Const PLUGIN_ORDER As Integer = Integer.MinValue + 5
    Private Const PLUGIN_NAME As String = "Industry Comparative Capacity Visualizer"
#End Region

    ''' <summary>
    ''' Initialize plugin
    ''' </summary>
    Public Overrides Sub initPlugin()
        ' nothing to initialize
    End Sub

    ''' <summary>
    ''' Return the unique ID of the plugin
    ''' </summary>
    Public Overrides Function getPluginId() As String
        Return PLUGIN_ID
    End Function

    Public Overrides Function getPluginName() As String
        Return PLUGIN_NAME
    End Function

    ''' <summary>
    ''' Always returns False, whatever the state, so the plugin always reports itself as disabled.
    ''' </summary>
    Public Overrides Function isPluginEnabled() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Also a constant False, so the plugin always reports itself as not visible, independent of
    ''' isPluginEnabled.
    ''' </summary>
    Public Overrides Function isPluginVisible() As Boolean
        Return False
    End Function

    Public Overrides Function getCommandLinkCategory() As pluginAPI.SynergyPluginCategory
        Return SynergyPluginCategory.GENERAL
    End Function

    ''' <summary>
    ''' The command-link and menu-item images come from the plugin's own strongly typed resources,
    ''' not from the host.
    ''' </summary>
    Public Overrides Function getCommandLinkBitmap() As Bitmap
        Return My.Resources.resIndustryComparativeCapacityVisualizer.IMG_CMD_LINK
    End Function

    Public Overrides Function getCommandLinkOrder() As Integer
        Return PLUGIN_ORDER
    End Function

    Public Overrides Function getMenuItemBitmap() As Bitmap
        Return My.Resources.resIndustryComparativeCapacityVisualizer.IMG_MENU_ITEM
    End Function

    ''' <summary>
    ''' Returns Nothing because no portfolio root is needed. The form's constructor accepts a
    ''' missing mpSource by defaulting it to Nothing.
    ''' </summary>
    Protected Overrides Function getMyPortfolioRootId() As String
        ' Not used in this plugin
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns the form class type, not an instance. That form's constructor needs the plugin and
    ''' optionally a portfolio source.
    ''' </summary>
    Public Overrides Function getFormType() As Type
        Return GetType(frmIndustryComparativeCapacityVisualizer)
    End Function

    Protected Overrides Function getPluginFeatureId() As Integer
        Return SynergyPluginFeatureID.INDUSTRY_COMPARATIVE_CAPACITY_VISUALIZER
    End Function

    Protected Overrides Function getPluginGroupInfo() As PluginGroupInfo
        Return PLUGIN_GROUP_1
    End Function

End Class
