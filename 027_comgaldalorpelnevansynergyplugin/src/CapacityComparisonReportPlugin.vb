Imports com.galdalor.pelnevan.synergy.plugins.common
Imports com.galdalor.pelnevan.synergy.pluginAPI

''' <summary>
'''     Does most of the work when the user wants to do anything with the Capacity Report.
''' </summary>
Public Class CapacityComparisonReportPlugin
    Inherits SynergyBasePlugin
    '***************************************************************************************
    '* Member data
    '***************************************************************************************
    ''' <summary>
    '''     The 'Capacity Comparison Report" root under "My Reports" in the portfolio browser.
    ''' </summary>
    Public Const MY_PORTFOLIO_ROOT As String = "nodeCapacityComparisonReportRoot"

    ''' <summary>
    '''     The GUID that identifies this plugin.
    ''' </summary>
    Public Const PLUGIN_ID As String = "com.galdalor.pelnevan.synergy.CapacityComparisonReportPlugin"

    ''' <summary>
    '''     The order of this plugin relative to other plugins.
    ''' </summary>
    Private Const PLUGIN_ORDER As Integer = -2147483647

    ''' <summary>
    '''     The name of this plugin used for display purposes.
    ''' </summary>
    Private Const PLUGIN_NAME As String = "Capacity Comparison Report"
    ' *************************************************************************************
    ' * Plugin initialization
    ' *************************************************************************************

    ''' <summary>
    '''     This method is called before any of the other methods in this class.  Primarily this is so that
    '''     the plugin has an opportunity to initialize itself.
    ''' </summary>
    ''' <remarks>
    '''     At this point in time you are guaranteed to be on the GUI thread.  This is probably
    '''     the best place to make any calls to the GUI that affect the plugin.  For example,
    '''     this would be the best spot to add menu items, load plugin-specific GUI components, etc.
    ''' </remarks>
    Public Overrides Sub initPlugin()
        'Doesn't actually do anything right now.  Maybe it should.
    End Sub

    ' *************************************************************************************
    ' * Common, public methods
    ' *************************************************************************************

    ''' <summary>
    '''     Returns the ID of this plugin.
    ''' </summary>
    ''' <returns>The plugin ID</returns>
    Public Overrides Function getPluginId() As String
        ' PLUGIN_ID is a Public constant, so other code can compare against this plugin's
        ' identity without needing an instance.
        Return PLUGIN_ID
    End Function

    ''' <summary>
    '''     Returns the name of this plugin.
    ''' </summary>
    ''' <returns>The plugin name</returns>
    Public Overrides Function getPluginName() As String
        ' The name comes from a constant, so every instance of this plugin reports the same
        ' text whatever its state.
        Return PLUGIN_NAME
    End Function

    ''' <summary>
    '''     Override this method if the plugin should be enabled.  This plugin is not
    '''     enabled by default.  It should only be enabled when it contains useful functionality.
    ''' </summary>
    ''' <returns>False</returns>
    Public Overrides Function isPluginEnabled() As Boolean
        ' The result is a constant, so nothing in this class can switch the plugin to enabled
        ' at runtime. Only a further override could change it.
        Return False
    End Function

    ''' <summary>
    '''     Override this method if the plugin should be visible in the GUI.
    ''' </summary>
    ''' <returns>False</returns>
    Public Overrides Function isPluginVisible() As Boolean
        ' This is also a constant False, reported separately from isPluginEnabled. Neither
        ' flag is derived from the other here.
        Return False
    End Function

    ''' <summary>
    '''     Returns the category under which the "create new report" command link is placed.
    ''' </summary>
    ''' <returns>The command link category.</returns>
    Public Overrides Function getCommandLinkCategory() As SynergyPluginCategory
        ' The category is an enum member, so where the create-new-report command link goes is
        ' fixed at compile time.
        Return SynergyPluginCategory.REPORTS
    End Function

    ''' <summary>
    '''     Returns the bitmap that should be placed on the "create new report" command link.
    '''     Optional override method.
    ''' </summary>
    ''' <returns>A bitmap of your own device.</returns>
    Public Overrides Function getCommandLinkBitmap() As Bitmap
        ' Both bitmaps come from the resComparisonReports resource set. This one is the
        ' command link image, separate from the image returned by getMenuItemBitmap.
        Return My.Resources.resComparisonReports.IMG_CMD_LINK
    End Function

    ''' <summary>
    '''     Returns a NOT LOCALIZED identifier used to order the plugins in the GUI.
    ''' </summary>
    ''' <returns>A number which is used to sort the plugins for display.</returns>
    Public Overrides Function getCommandLinkOrder() As Integer
        ' PLUGIN_ORDER is -2147483647, one above Integer.MinValue. So in a sort by this value,
        ' only a plugin returning Integer.MinValue itself can compare lower.
        Return PLUGIN_ORDER
    End Function

    ''' <summary>
    '''     Returns the bitmap that should be placed in the menu, assuming a menu is provided. 
    ''' </summary>
    ''' <returns>A 16x15 bitmap</returns>
    Public Overrides Function getMenuItemBitmap() As Bitmap
        ' This is documented as a 16x15 bitmap. The resource is returned as it is, with no
        ' resizing, so the stored image decides the size.
        Return My.Resources.resComparisonReports.IMG_MENU_ITEM
    End Function

    ''' <summary>
    '''     Returns the ID of the "Comparison Reports" root on the MyPortfolio tree.
    ''' </summary>
    ''' <returns>The ID of the plugin for this type of comparison report.</returns>
    Protected Overrides Function getMyPortfolioRootId() As String
        ' This returns the Public MY_PORTFOLIO_ROOT constant, so other code can find this
        ' report's root in the portfolio tree by the same string.
        Return MY_PORTFOLIO_ROOT
    End Function

    ''' <summary>
    '''     Returns the type of form that should be created if the user wants to create a new comparison report.
    ''' </summary>
    ''' <returns>A type which is a derivative of the frmComparisonReport class.</returns>
    Public Overrides Function getFormType() As Type
        ' This returns a Type rather than an instance. frmCapacityReport's constructor takes
        ' the plugin and an optional MyPortfolioDataRootNode source, so the form can be built
        ' with or without an existing saved node.
        Return GetType(frmCapacityReport)
    End Function

    ''' <summary>
    '''     Returns the ID for the feature associated with this plugin.
    ''' </summary>
    ''' <returns>The plugin ID</returns>
    Protected Overrides Function getPluginFeatureId() As Integer
        ' The feature ID is an Integer member of SynergyPluginFeatureID, which ties this
        ' plugin to the capacity comparison report feature.
        Return SynergyPluginFeatureID.CAPACITY_COMPARISON_REPORT
    End Function

    ''' <summary>
    ''' Unlike the other overrides, this one has no summary. It returns PLUGIN_GROUP_2 rather
    ''' than a constant declared in this class.
    ''' </summary>
    Protected Overrides Function getPluginGroupInfo() As PluginGroupInfo
        Return PLUGIN_GROUP_2
    End Function
End Class
