' Supplies the ad hoc capacity visualizer's plugin details: an ID and display order from modCommon
' constants, the capacity-modeling category, and frmAdHocCapacityVisualizer as the form to open.
' The menu item and command link share one icon.
Imports com.galdalor.pelnevan.synergy.common
Imports com.galdalor.pelnevan.synergy.pluginAPI

''' <summary>
''' Opens the ad hoc capacity visualizer (frmAdHocCapacityVisualizer).
''' </summary>
Public Class AdHocCapacityVisualizerPlugin
    Inherits SynergyPlugin

    Public Overrides Function getPluginId() As String
        Return modCommon.ID_ADHOC_CAPACITY_VISUALIZER
    End Function

    Public Overrides Function getPluginName() As String
        Return "Ad Hoc Capacity Visualizer"
    End Function

    Public Overrides Function getCommandLinkCategory() As SynergyPluginCategory
        Return SynergyPluginCategory.CAPACITY_MODELING
    End Function

    Public Overrides Function getCommandLinkOrder() As Integer
        Return modCommon.ORDER_ADHOC_CAPACITY_VISUALIZER
    End Function

    Public Overrides Function getCommandLinkBitmap() As Bitmap
        ' The icon is read from the print form's "$this.Icon" resource, not the visualizer's, and
        ' each call builds a new resource manager and bitmap.
        Return CType(New System.ComponentModel.ComponentResourceManager(GetType(frmAdHocCapacityVisualizerPrint)).GetObject("$this.Icon"), Icon).ToBitmap()
    End Function

    Public Overrides Function getMenuItemBitmap() As Bitmap
        Return getCommandLinkBitmap()
    End Function

    Public Overrides Function getFormType() As Type
        Return GetType(frmAdHocCapacityVisualizer)
    End Function
End Class
