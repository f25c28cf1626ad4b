Imports System
Imports Microsoft.VisualBasic
Imports com.galdalor.pelnevan.synergy.common
Imports com.galdalor.pelnevan.synergy.plugins.common
Imports com.galdalor.pelnevan.synergy.database.modXmlSynergy
Imports com.galdalor.pelnevan.synergy.database
Imports com.galdalor.pelnevan.synergy.pluginCommon
Imports com.galdalor.pelnevan.synergy.pluginAPI


''' <summary>
''' Supplies the host with fixed identity, display, licensing and grouping values for the
''' capacity wizard, and loads the XML data when the plug-in is initialised.
''' </summary>
Public Class CapacityWizardPlugin
    Inherits SynergyBasePlugin

    ''' <summary>
    ''' Public so other code can refer to this plug-in by the same id that getPluginId returns.
    ''' </summary>
    Public Const PLUGIN_ID As String = "com.galdalor.pelnevan.synergy.CapacityWizardPlugin"

    ''' <summary>
    ''' One above Int32.MinValue; getCommandLinkOrder returns it unchanged.
    ''' </summary>
    Private Const PLUGIN_ORDER As Int32 = -2147483647
    Private Const PLUGIN_NAME As String = "Capacity Wizard"

    Public Overrides Sub initPlugin()

        ' Nothing from this call is kept here; it is made for its effect of loading the XML
        ' data at start-up.
        modXmlSynergy.GetSynergyXML(False)

    End Sub

    Public Overrides Function getPluginId() As String
        Return CapacityWizardPlugin.PLUGIN_ID
    End Function

    Public Overrides Function getPluginName() As String
        Return CapacityWizardPlugin.PLUGIN_NAME
    End Function

    Public Overrides Function getCommandLinkCategory() As SynergyPluginCategory
        Return SynergyPluginCategory.CAPACITY_PLANNING
    End Function

    Public Overrides Function getCommandLinkBitmap() As System.Drawing.Bitmap
        Return My.Resources.resCapacityWizard.IMG_CAPACITY_WIZARD_CMD_LINK
    End Function

    Public Overrides Function getCommandLinkOrder() As Integer
        Return PLUGIN_ORDER
    End Function

    Public Overrides Function getMenuItemBitmap() As System.Drawing.Bitmap
        Return My.Resources.resCapacityWizard.IMG_CAPACITY_WIZARD_MENU_ITEM
    End Function

    Public Overrides Function getFormType() As Type
        ' Returns the form's Type rather than an instance, so no form is created by this
        ' plug-in.
        Return GetType(frmCapacityWizard)
    End Function

    ''' <summary>
    ''' Links the wizard to the licensed feature the host checks.
    ''' </summary>
    Protected Overrides Function getPluginFeatureId() As Int32
        Return SynergyPluginFeatureID.CAPACITY_WIZARD
    End Function

    ''' <summary>
    ''' Places the wizard in the shared first menu group defined by the base class.
    ''' </summary>
    Protected Overrides Function getPluginGroupInfo() As PluginGroupInfo
        Return SynergyBasePlugin.PLUGIN_GROUP_1
    End Function

End Class
