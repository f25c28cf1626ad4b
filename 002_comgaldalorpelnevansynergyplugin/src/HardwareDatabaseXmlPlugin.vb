' Describes a plugin entry under the Reference category: its id, display name, order and icon. It
' also names frmDatabaseHardwareXML as the form type it opens. Every getter returns a fixed value,
' so the entry never changes at run time.
Imports com.galdalor.pelnevan.synergy.common
Imports com.galdalor.pelnevan.synergy.pluginAPI

''' <summary>
''' Opens the hardware catalogue browser (frmDatabaseHardwareXML) from the Reference menu.
''' </summary>
Public Class HardwareDatabaseXmlPlugin
    Inherits SynergyPlugin

    Public Overrides Function getPluginId() As String
        Return modCommon.ID_HARDWARE_DATABASE_XML
    End Function

    Public Overrides Function getPluginName() As String
        Return "Hardware Database"
    End Function

    Public Overrides Function getCommandLinkCategory() As SynergyPluginCategory
        Return SynergyPluginCategory.REFERENCE
    End Function

    Public Overrides Function getCommandLinkOrder() As Integer
        Return modCommon.ORDER_HARDWARE_DATABASE_XML
    End Function

    Public Overrides Function getCommandLinkBitmap() As Bitmap
        ' The icon is read from frmDatabase's "$this.Icon" resource, not from the form this plugin
        ' opens. A new resource manager and bitmap are built on every call.
        Return CType(New System.ComponentModel.ComponentResourceManager(GetType(frmDatabase)).GetObject("$this.Icon"), Icon).ToBitmap()
    End Function

    Public Overrides Function getMenuItemBitmap() As Bitmap
        ' The menu item reuses the command-link icon, so changing one changes both.
        Return getCommandLinkBitmap()
    End Function

    Public Overrides Function getFormType() As Type
        Return GetType(frmDatabaseHardwareXML)
    End Function
End Class
