Imports com.galdalor.pelnevan.synergy.saf
Imports System.Windows.Forms
Imports System.Drawing

'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
' Synergy Plugin Interface 
'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
Public Interface ISynergyPlugin

    ''' <summary>
    ''' Starts the plugin into SPO
    ''' </summary>
    ''' <param name="spOwner">Starts the plugin</param>
    ''' <remarks>This is called by the framework to get the plugin started.</remarks>
    Sub startPlugin(ByVal spOwner As ISynergyPluginOwner)

    ''' <summary>
    ''' Stops the plugin
    ''' </summary>
    ''' <remarks>This method is to be called my the plugin when it shuts down</remarks>
    Sub stopPlugin()

    ''' <summary>
    ''' Returns the plugin Id
    ''' </summary>
    ''' <returns>Id of the plugin</returns>
    Function getPluginId() As String

    ''' <summary>
    ''' Returns the plugin name
    ''' </summary>
    ''' <returns>Name of the plugin</returns>
    Function getPluginName() As String

    ''' <summary>
    ''' Return the plugin version
    ''' </summary>
    ''' <returns>Version of the plugin</returns>
    Function getPluginVersion() As Version

    ''' <summary>
    ''' Returns if the plugin is visible or not
    ''' </summary>
    ''' <returns>true if the plugin can be set as visible; false otherwise</returns>
    Function isPluginVisible() As Boolean

    ''' <summary>
    ''' Checks if the plugin should be loaded in the Syngery framework
    ''' </summary>
    ''' <returns>true if needs to be loaded</returns>
    Function isPluginEnabled() As Boolean

    ''' <summary>
    ''' Checks if the plugin should be automatically started when plugin starts
    ''' </summary>
    ''' <returns>true if should be automatically started</returns>
    Function isPluginAutoStarted() As Boolean

    ''' <summary>
    ''' Checks if the plugin only supports a single instance
    ''' </summary>
    ''' <returns>true if only one instance of the plugin can be started.</returns>
    Function isPluginSingleInstance() As Boolean


    ' -------------------------------------------------------
    ' Command Link Methods
    ' -------------------------------------------------------

    ''' <summary>
    ''' Returns the category of the command link
    ''' </summary>
    ''' <returns>the command link category Id</returns>
    Function getCommandLinkCategory() As SynergyPluginCategory

    ''' <summary>
    ''' Returns the text for the command link
    ''' </summary>
    ''' <returns>The command link text</returns>
    Function getCommandLinkText() As String

    ''' <summary>
    ''' Returns the bitmap for the command link
    ''' </summary>
    ''' <returns>the bitmap for the command link</returns>
    Function getCommandLinkBitmap() As Bitmap

    ''' <summary>
    ''' Return the order the command link should be inside the category menu
    ''' </summary>
    ''' <returns>command link order number</returns>
    Function getCommandLinkOrder() As Integer

    ''' <summary>
    ''' Returns the handler to handle a click on the command link
    ''' </summary>
    ''' <returns>Event handler for the command link</returns>
    Function getCommandLinkHandler() As System.EventHandler

    ' -------------------------------------------------------
    ' Menu Item Methods
    ' -------------------------------------------------------

    Function getMenuItemCategory() As SynergyPluginCategory

    ''' <summary>
    ''' In SynergyPlugin this returns getCommandLinkText, which returns getPluginName. Neither
    ''' is Overridable there, so a subclass cannot give its menu item a different text.
    ''' </summary>
    Function getMenuItemText() As String

    ''' <summary>
    ''' Left MustOverride in SynergyPlugin, so every concrete plugin must supply a bitmap; the
    ''' base never reuses the command link bitmap.
    ''' </summary>
    Function getMenuItemBitmap() As Bitmap

    ''' <summary>
    ''' SynergyPluginManager.getPlugins sorts ascending by this value and breaks ties by
    ''' getMenuItemText. SynergyPlugin returns getCommandLinkOrder, which is 9999 unless
    ''' overridden.
    ''' </summary>
    Function getMenuItemOrder() As Integer

    ''' <summary>
    ''' SynergyPlugin returns a new delegate that ignores its arguments and calls openNewForm
    ''' with no clone source or suffix, the same as the command link handler.
    ''' </summary>
    Function getMenuItemHandler() As System.EventHandler

    ' -------------------------------------------------------
    ' MyPortfolio Method
    ' -------------------------------------------------------

    ''' <summary>
    ''' Checks if the plugin can handle the MyPortfolioDataRoot data
    ''' </summary>
    ''' <param name="data">data being checked</param>
    ''' <returns>true if plugin can handle the data; false otherwise</returns>
    Function canHandleMyPortfolioData(ByVal data As MyPortfolioDataRootNode) As Boolean

    ''' Opens the MyPortfolioDataRoot data in the plugin
    ''' <param name="data">data to be opened</param>
    ''' <remarks>This method should only be called if canHandleMyPortfolioData returns true</remarks>
    Sub openMyPortfolioData(ByVal data As MyPortfolioDataRootNode)

    ' -------------------------------------------------------
    ' License
    ' -------------------------------------------------------

    ''' <summary>
    ''' Checks if the plugin requires licensing
    ''' </summary>
    ''' <returns>true if licensed required; false otherwise</returns>
    Function isPluginLicensed() As Boolean

    ''' <summary>
    ''' Returns the Id for the license
    ''' </summary>
    ''' <returns>Id of the license</returns>
    Function getLicensingId() As String

    ''' <summary>
    ''' Returns the name of the component that is being licensed
    ''' </summary>
    ''' <returns>plug in name</returns>
    Function getLicensingName() As String

    ''' <summary>
    ''' Returns the version os the component that is being licensed
    ''' </summary>
    ''' <returns>version to be licensed</returns>
    Function getLicensingVersion() As Version

    ''' <summary>
    ''' Returns the encrypt key used to lookup values with 
    ''' </summary>
    ''' <returns>encryption key</returns>
    Function getLicensingEncryptionKey() As String

    ''' <summary>
    ''' Returns the 'component GUID' for the DLL's AssemblyGuid attribute
    ''' </summary>
    ''' <returns>guid for the component that is being licensed</returns>
    Function getLicensingGUID() As String


    ''' <summary>
    ''' Returns the 'features' enabled for most plugins.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>This will return some tag that can be passed down used to customize a license</remarks>
    Function getLicensingFeatures() As String


    ''' <summary>
    ''' Returns the 'required features'/tags that you must match in order to give the plugin legal state
    ''' 
    ''' described in more detail in SynergyPlugin's checkLicensing function
    ''' </summary>
    ''' <returns>A string to mark whether or not a license permits the viewing of a particular plugin</returns>
    ''' <remarks></remarks>
    Function getLicensingRequiredFeatures() As String

    ''' <summary>
    ''' Returns the Details control that corresponds to myPortfolioDetails
    ''' </summary>
    ''' <param name="mpNode">current selected node in the tree</param>
    ''' <returns>Details control object</returns>
    ''' <remarks>Each plugin gets to provide their own definitions for what should be displayed in the
    ''' details control for different nodes in the MyPortfolioBrowser</remarks>
    Function getMyPortfolioDetailsHandler(ByVal mpNode As MyPortfolioNode) As IMyPortfolioDetailsHandler

End Interface
