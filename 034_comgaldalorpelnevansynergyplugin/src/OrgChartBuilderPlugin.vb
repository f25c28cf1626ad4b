' Supplies the org chart builder's plug-in identity to the SynergyPlugin base: its id and order
' come from modCommon, its category is DESIGNERS, and getFormType gives frmOrgChart. Its command
' link and menu item use the same picture, taken from the icon stored in frmOrgChart's resources
' under "$this.Icon".
Imports com.galdalor.pelnevan.synergy.common
Imports com.galdalor.pelnevan.synergy.pluginAPI

''' <summary>
''' Opens the org chart builder (frmOrgChart); its saved charts (NodeType = plug-in id) reopen in it.
''' </summary>
Public Class OrgChartBuilderPlugin
    Inherits SynergyPlugin

    Public Overrides Function getPluginId() As String
        Return modCommon.ID_ORG_CHART_BUILDER
    End Function

    Public Overrides Function getPluginName() As String
        Return "Org Chart Builder"
    End Function

    Public Overrides Function getCommandLinkCategory() As SynergyPluginCategory
        Return SynergyPluginCategory.DESIGNERS
    End Function

    Public Overrides Function getCommandLinkOrder() As Integer
        Return modCommon.ORDER_ORG_CHART_BUILDER
    End Function

    Public Overrides Function getCommandLinkBitmap() As Bitmap
        ' A new resource manager and bitmap are made on each call, so the menu item and the
        ' command link get separate bitmaps.
        Return CType(New System.ComponentModel.ComponentResourceManager(GetType(frmOrgChart)).GetObject("$this.Icon"), Icon).ToBitmap()
    End Function

    Public Overrides Function getMenuItemBitmap() As Bitmap
        Return getCommandLinkBitmap()
    End Function

    Public Overrides Function getFormType() As Type
        Return GetType(frmOrgChart)
    End Function
End Class
