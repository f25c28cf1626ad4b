Imports System.Drawing
Imports com.galdalor.pelnevan.synergy.pluginAPI

''' <summary>
''' Registers the wizard with the host by supplying its fixed ID and name, the COMMUNITY category
''' and frmSnapCalcWizard as its form type. It also supplies IMG_wizard_32 for the command link and
''' IMG_wizard_16 for the menu item, both from resSnapCalc.
''' </summary>
Public Class SnapCalcWizardPlugin
    Inherits SynergyPlugin

    'GUID should be unique skeleton implementations
    Dim strPluginId As String = "com.galdalor.pelnevan.synergy.plugins.SnapCalcWizard"
    Dim strPluginName As String = "SnapCalc Wizard"

    ''' <summary>
    ''' Returns the fixed strPluginId, so editing that string changes the identity reported to the
    ''' host.
    ''' </summary>
    Public Overrides Function getPluginId() As String
        Return strPluginId
    End Function

    Public Overrides Function getPluginName() As String
        Return strPluginName
    End Function

    Public Overrides Function getCommandLinkBitmap() As Bitmap
        Return My.Resources.resSnapCalc.IMG_wizard_32
    End Function

    Public Overrides Function getCommandLinkCategory() As SynergyPluginCategory
        Return SynergyPluginCategory.COMMUNITY
    End Function

    Public Overrides Function getFormType() As System.Type
        Return GetType(frmSnapCalcWizard)
    End Function

    Public Overrides Function getMenuItemBitmap() As Bitmap
        ' VB identifiers ignore case, so resSnapcalc resolves to the same resSnapCalc class used
        ' above.
        Return My.Resources.resSnapcalc.IMG_wizard_16
    End Function

    Public Overrides Sub initPlugin()

        'Called after createPlugin to initialize any components
    End Sub

    Public Overrides Sub stopPlugin()
        'Called before dereferencing plugin.  Handle any cleanup here.
    End Sub
End Class
