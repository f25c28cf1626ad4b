Imports com.galdalor.pelnevan.synergy.pluginAPI
Imports System.Drawing
Imports System.Windows.Forms
Imports com.galdalor.pelnevan.synergy.plugins.common

''' <summary>
''' Registers the Exchange sizing tool. Every member returns a fixed constant, resource bitmap or
''' type, so repeated calls give the same answer and the class keeps no state of its own.
''' </summary>
Public Class ExchangeSizingTool : Inherits SynergyBasePlugin


  ''' <summary>
  ''' Public, so other code can name this ID without an instance. The other three classes share this
  ''' prefix with a different suffix, so the four IDs never clash.
  ''' </summary>
  Public Const PLUGIN_ID As String = "com.galdalor.pelnevan.synergy.ExchangePerformanceSizingPlugin"
  ''' <summary>
  ''' The four order values sit at the very bottom of the Integer range: CIFS -2147483648, Custom
  ''' Applications -2147483647, Database -2147483646 and this one -2147483645. Sorted ascending,
  ''' they run CIFS, Custom Applications, Database, Exchange.
  ''' </summary>
  Private Const PLUGIN_ORDER As Integer = -2147483645
  Private Const PLUGIN_NAME As String = "Exchange Performance Sizing Tool"

  ''' <summary>
  ''' There is nothing to set up, because everything the host reads comes from constants and
  ''' embedded resources.
  ''' </summary>
  Public Overrides Sub initPlugin()
    ' Do nothing
  End Sub

  Public Overrides Function getPluginId() As String
    Return PLUGIN_ID
  End Function

  Public Overrides Function getPluginName() As String
    Return PLUGIN_NAME
  End Function

  Public Overrides Function getCommandLinkCategory() As SynergyPluginCategory
    Return SynergyPluginCategory.TOOL
  End Function

  ''' <summary>
  ''' The command link and the menu item use two separate images from the same resource set.
  ''' </summary>
  Public Overrides Function getCommandLinkBitmap() As Bitmap
    Return My.Resources.resPerformanceSizingTools.IMG_CMD_LINK_EXCHANGE
  End Function

  Public Overrides Function getCommandLinkOrder() As Integer
    Return PLUGIN_ORDER
  End Function

  Public Overrides Function getMenuItemBitmap() As Bitmap
    Return My.Resources.resPerformanceSizingTools.IMG_MENU_ITEM_EXCHANGE
  End Function

  ''' <summary>
  ''' Returns Nothing here, as do the other three tools.
  ''' </summary>
  Protected Overrides Function getMyPortfolioRootId() As String
    Return Nothing
  End Function

  ''' <summary>
  ''' Returns the form's Type rather than an instance, so calling this creates no form.
  ''' </summary>
  Public Overrides Function getFormType() As Type
    Return GetType(frmPerformanceSizingExchange)
  End Function

  Protected Overrides Function getPluginFeatureId() As Integer
    Return SynergyPluginFeatureID.EXCHANGE_PERF_SIZING_TOOL
  End Function

  ''' <summary>
  ''' All four tools return the same PLUGIN_GROUP_2 value.
  ''' </summary>
  Protected Overrides Function getPluginGroupInfo() As PluginGroupInfo
    Return PLUGIN_GROUP_2
  End Function

End Class


''' <summary>
''' Follows the same shape as the Exchange tool. Only its ID, name, order, images, form type and
''' feature ID differ.
''' </summary>
Public Class DatabaseSizingTool : Inherits SynergyBasePlugin


  Public Const PLUGIN_ID As String = "com.galdalor.pelnevan.synergy.DatabasePerformanceSizingPlugin"
  ''' <summary>
  ''' Integer.MinValue + 2, which places it between Custom Applications (+1) and Exchange (+3).
  ''' </summary>
  Private Const PLUGIN_ORDER As Integer = -2147483646
  Private Const PLUGIN_NAME As String = "Database Performance Sizing Tool"

  Public Overrides Sub initPlugin()
    ' Do nothing
  End Sub

  Public Overrides Function getPluginId() As String
    Return PLUGIN_ID
  End Function

  Public Overrides Function getPluginName() As String
    Return PLUGIN_NAME
  End Function

  Public Overrides Function getCommandLinkCategory() As SynergyPluginCategory
    Return SynergyPluginCategory.TOOL
  End Function

  Public Overrides Function getCommandLinkBitmap() As Bitmap
    ' Command-link image for the database tool, kept apart from its menu image.
    Return My.Resources.resPerformanceSizingTools.IMG_CMD_LINK_DATABASE
  End Function

  Public Overrides Function getCommandLinkOrder() As Integer
    Return PLUGIN_ORDER
  End Function

  Public Overrides Function getMenuItemBitmap() As Bitmap
    Return My.Resources.resPerformanceSizingTools.IMG_MENU_ITEM_DATABASE
  End Function

  Protected Overrides Function getMyPortfolioRootId() As String
    Return Nothing
  End Function

  ''' <summary>
  ''' The database form is opened through its Type, just as in the other tools.
  ''' </summary>
  Public Overrides Function getFormType() As Type
    Return GetType(frmPerformanceSizingDatabase)
  End Function

  Protected Overrides Function getPluginFeatureId() As Integer
    Return SynergyPluginFeatureID.DATABASE_PERF_SIZING_TOOL
  End Function

  Protected Overrides Function getPluginGroupInfo() As PluginGroupInfo
    Return PLUGIN_GROUP_2
  End Function

End Class

''' <summary>
''' Follows the same pattern for the file-sharing form, and its order value is the lowest of the
''' four.
''' </summary>
Public Class CIFSSizingTool : Inherits SynergyBasePlugin


  Public Const PLUGIN_ID As String = "com.galdalor.pelnevan.synergy.CIFSPerformanceSizingPlugin"
  ''' <summary>
  ''' Integer.MinValue itself. No Integer order can be smaller, though another plugin could use the
  ''' same value.
  ''' </summary>
  Private Const PLUGIN_ORDER As Integer = -2147483648
  Private Const PLUGIN_NAME As String = "CIFS Performance Sizing Tool"

  Public Overrides Sub initPlugin()
    ' Do nothing
  End Sub

  Public Overrides Function getPluginId() As String
    Return PLUGIN_ID
  End Function

  Public Overrides Function getPluginName() As String
    Return PLUGIN_NAME
  End Function

  Public Overrides Function getCommandLinkCategory() As SynergyPluginCategory
    Return SynergyPluginCategory.TOOL
  End Function

  ''' <summary>
  ''' CIFS command-link image from the shared resource set.
  ''' </summary>
  Public Overrides Function getCommandLinkBitmap() As Bitmap
    Return My.Resources.resPerformanceSizingTools.IMG_CMD_LINK_CIFS
  End Function

  Public Overrides Function getCommandLinkOrder() As Integer
    Return PLUGIN_ORDER
  End Function

  Public Overrides Function getMenuItemBitmap() As Bitmap
    Return My.Resources.resPerformanceSizingTools.IMG_MENU_ITEM_CIFS
  End Function

  Protected Overrides Function getMyPortfolioRootId() As String
    Return Nothing
  End Function

  ''' <summary>
  ''' Points at the CIFS form type; no instance is built here.
  ''' </summary>
  Public Overrides Function getFormType() As Type
    Return GetType(frmPerformanceSizingCIFS)
  End Function

  Protected Overrides Function getPluginFeatureId() As Integer
    Return SynergyPluginFeatureID.EXCHANGE_PERF_SIZING_TOOL
  End Function

  Protected Overrides Function getPluginGroupInfo() As PluginGroupInfo
    Return PLUGIN_GROUP_2
  End Function

End Class

''' <summary>
''' Follows the same pattern for the custom applications form, with its own licensed feature ID.
''' </summary>
Public Class CustomApplicationsSizingToolPlugin : Inherits SynergyBasePlugin


  Public Const PLUGIN_ID As String = "com.galdalor.pelnevan.synergy.CustomApplicationsPerformanceSizingPlugin"
  ''' <summary>
  ''' Integer.MinValue + 1, one step above CIFS and one below Database.
  ''' </summary>
  Private Const PLUGIN_ORDER As Integer = -2147483647
  Private Const PLUGIN_NAME As String = "Custom Applications Performance Sizing Tool"

  Public Overrides Sub initPlugin()
    ' Do nothing
  End Sub

  Public Overrides Function getPluginId() As String
    Return PLUGIN_ID
  End Function

  Public Overrides Function getPluginName() As String
    Return PLUGIN_NAME
  End Function

  Public Overrides Function getCommandLinkCategory() As SynergyPluginCategory
    Return SynergyPluginCategory.TOOL
  End Function

  Public Overrides Function getCommandLinkBitmap() As Bitmap
    Return My.Resources.resPerformanceSizingTools.IMG_CMD_LINK_CUSTOM_APPS
  End Function

  Public Overrides Function getCommandLinkOrder() As Integer
    Return PLUGIN_ORDER
  End Function

  ''' <summary>
  ''' Menu image for this tool, separate from its command-link image.
  ''' </summary>
  Public Overrides Function getMenuItemBitmap() As Bitmap
    Return My.Resources.resPerformanceSizingTools.IMG_MENU_ITEM_CUSTOM_APPS
  End Function

  Protected Overrides Function getMyPortfolioRootId() As String
    Return Nothing
  End Function

  Public Overrides Function getFormType() As Type
    Return GetType(frmPerformanceSizingCustomApplications)
  End Function

  ''' <summary>
  ''' The feature ID differs from the database and Exchange entries, so this tool can be licensed on
  ''' its own.
  ''' </summary>
  Protected Overrides Function getPluginFeatureId() As Integer
    Return SynergyPluginFeatureID.CUSTOM_APPS_PERF_SIZING_TOOL
  End Function

  ''' <summary>
  ''' Uses the same group value as the other three tools.
  ''' </summary>
  Protected Overrides Function getPluginGroupInfo() As PluginGroupInfo
    Return PLUGIN_GROUP_2
  End Function

End Class
