Imports com.galdalor.pelnevan.synergy.pluginAPI
''' <summary>
''' Supplies the host with identity, icons, category and window type through overrides. None of them
''' takes arguments or keeps state beyond the two string fields.
''' </summary>
Public Class CUAPlugin
    Inherits SynergyPlugin

    ''' <summary>
    ''' Instance fields returned unchanged by getPluginId and getPluginName.
    ''' </summary>
    Private strPluginId As String = "com.galdalor.UKSE.CUAPlugin"
    Private strPluginName As String = "Capacity Upgrade Advisor"

    Public Overrides Function getCommandLinkBitmap() As System.Drawing.Bitmap
        Return My.Resources.IMG_CMD_LINK
    End Function

    Public Overrides Function getCommandLinkCategory() As SynergyPluginCategory
        ' Category is produced by casting a raw integer to the enum rather than naming one of its
        ' members.
        Return CType(&H40001, SynergyPluginCategory)
    End Function

    Public Overrides Function getFormType() As System.Type
        ' Returns the form's type rather than an instance, so creating the window is left to
        ' whoever calls this.
        Return GetType(frmCUA)
    End Function

    Public Overrides Function getMenuItemBitmap() As System.Drawing.Bitmap
        Return My.Resources.IMG_MENU_ITEM
    End Function

    Public Overrides Function getPluginId() As String
        Return strPluginId
    End Function

    Public Overrides Function getPluginName() As String
        Return strPluginName
    End Function
End Class
