Imports com.galdalor.pelnevan.synergy
Imports com.galdalor.pelnevan.synergy.pluginAPI
Imports Dundas.Gauges.Core
Imports Dundas.Gauges.WinControl
Imports Dundas.Gauges.WinControl.GaugeComponents
Imports Dundas.Gauges.CoreExtensions
Imports Dundas.Gauges.CoreExtensions.GaugeComponents
Imports Dundas.Charting.WinControl
Imports ICreate.Controls.Bars
Imports System.Windows.Forms

''' <summary>
''' This is what the host sees: it reports the plugin's id, name, website, menu category and icons,
''' and names frmVTLCapacity as the form type to show.
''' </summary>
Public Class VTLCapacityPlugin
    Inherits SynergyPlugin

    ' routine constants
    Const strPluginId As String = "com.galdalor.draralix.VTLCapacityPlannerPlugin"
    Const strPluginName As String = "VTL Capacity Planner"
    Const strPluginURL As String = "http://plugins.example/"

    ''' <summary>
    ''' The command link and the menu item share the same bitmap resource.
    ''' </summary>
    Overloads Overrides Function getCommandLinkBitmap() As Bitmap
        Return My.Resources.ImgCmdLnk
    End Function

    Overloads Overrides Function getCommandLinkCategory() As pluginAPI.SynergyPluginCategory
        Return SynergyPluginCategory.GALDALOR_SOLUTIONS_TOOLS
    End Function

    Overloads Overrides Function getFormType() As System.Type
        Return GetType(frmVTLCapacity)
    End Function

    Overloads Overrides Function getMenuItemBitmap() As Bitmap
        Return My.Resources.ImgCmdLnk
    End Function

    Overloads Overrides Function getPluginId() As String
        Return strPluginId
    End Function

    Overloads Overrides Function getPluginName() As String
        Return strPluginName
    End Function

    ''' <summary>
    ''' Both lifecycle hooks are empty; the plugin holds no state to set up or release.
    ''' </summary>
    Overloads Overrides Sub initPlugin()
    End Sub

    Overloads Overrides Sub stopPlugin()
    End Sub

    Overloads Overrides Function getPluginWebsite() As String
        Return strPluginURL
    End Function

 End Class
