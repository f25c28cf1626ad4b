Imports com.galdalor.pelnevan.synergy.saf
Imports System.Windows.Forms

''' <summary>
''' Plugins can access methods contained in the framework through
''' the Plugin Owner object defined by this interface
''' </summary>
''' <remarks></remarks>
Public Interface ISynergyPluginOwner

    ''' <summary>
    ''' Enumeration for how the plugin should tell the framework to
    ''' behave when copying from MyPortfolio
    ''' </summary>
    ''' <remarks></remarks>
    Enum CopyBehavior
        ''' <summary>
        ''' Implicitly 0. SynergyPlugin's one- and two-argument copyDataToMyPortfolio overloads
        ''' always pass this value.
        ''' </summary>
        PROMPT
        ''' <summary>
        ''' The later members take 1, 2 and 3 in declaration order, so inserting a member above
        ''' them renumbers them. What each value does is decided only by the owner's
        ''' copyDataToMyPortfolio.
        ''' </summary>
        FAIL
        OVERWRITE
        DUPLICATE
        ' Names the framework uses for the values above
        NONE = PROMPT
        Preserve = PROMPT
        CREATE_NEW = DUPLICATE
        CANCEL = FAIL
    End Enum

    ''' <summary>
    ''' Facilitates plugins being able to send data into MyPortfolio
    ''' </summary>
    ''' <param name="data">Data to be copies to the root of MyPortfolio</param>
    ''' <remarks></remarks>
    Sub copyDataToMyPortfolio(ByVal data As MyPortfolioDataRootNode)

    ''' <summary>
    ''' Facilitates plugins being able to send data into MyPortfolio
    ''' </summary>
    ''' <param name="data">Data to be copies to the root of MyPortfolio</param>
    ''' <param name="parent">Location where to copy the data</param>
    ''' <remarks></remarks>
    Sub copyDataToMyPortfolio(ByVal data As MyPortfolioDataRootNode, ByVal parent As MyPortfolioLocation)

    ''' <summary>
    ''' Facilitates plugins being able to send data into MyPortfolio
    ''' </summary>
    ''' <param name="data">Data to be copies to the root of MyPortfolio</param>
    ''' <param name="parent">Location where to copy the data</param>
    ''' <param name="behavior">Behaviour when copying data to MyPortfolio</param>
    ''' <remarks></remarks>
    Sub copyDataToMyPortfolio(ByVal data As MyPortfolioDataRootNode, ByVal parent As MyPortfolioLocation, ByVal behavior As CopyBehavior)

    ''' <summary>
    ''' Shows a form inside the framework
    ''' </summary>
    ''' <param name="theForm">form to be shown</param>
    ''' <remarks></remarks>
    Sub showForm(ByVal theForm As System.Windows.Forms.Form)

    ''' <summary>
    ''' Checks if there is a valid license stored for the given component 
    ''' </summary>
    ''' <param name="guid">name of the plugin that needs licensing</param>
    ''' <returns>true if a license exists that is valid; false otherwise</returns>
    ''' <remarks>This is only meaningful IF the plugin is licensed</remarks>
    Function hasValidLicenseKey(ByVal guid As String) As Boolean

    ''' <summary>
    ''' Checks is a given feature is enable for the given licensed component
    ''' </summary>
    ''' <param name="guid">plugin that is requires the license</param>
    ''' <param name="key">License key</param>
    ''' <returns>true if the feature is enabled; false otherwise</returns>
    Function isFeatureEnabled(ByVal guid As String, ByVal key As String) As Boolean

    ''' <summary>
    ''' this causes a License information dialog to be displayed to the user
    ''' </summary>
    ''' <remarks></remarks>
    Sub requestLicense()

    ''' <summary>
    ''' Gets a string from the profile
    ''' </summary>
    ''' <param name="plugin">plugin for which you want to get the string</param>
    ''' <param name="strKey">key of the profile value to be returned</param>
    ''' <param name="strDefault">default to return if the key is not found</param>
    ''' <returns>found profile value or default</returns>
    ''' <remarks></remarks>
    Function getProfileString(ByVal plugin As ISynergyPlugin, ByVal strKey As String, ByVal strDefault As String) As String

    ''' <summary>
    ''' Gets a string from the profile
    ''' </summary>
    ''' <param name="strSection">section inside the profile file</param>
    ''' <param name="strKey">key of the profile value to be returned</param>
    ''' <param name="strDefault">default to return if the key is not found</param>
    ''' <returns>found profile value or default</returns>
    ''' <remarks>This is a special method used by plugins to read profile values
    ''' that are not related to the calling plugin.  This access should be used
    ''' with caution.</remarks>
    Function getProfileString(ByVal strSection As String, ByVal strKey As String, ByVal strDefault As String) As String

    ''' <summary>
    ''' Gets an integer from the profile
    ''' </summary>
    ''' <param name="plugin">plugin for which you want to get the integer</param>
    ''' <param name="strKey">key of the profile value to be returned</param>
    ''' <param name="nDefault">default to return if the key is not found or conversion is incorrect</param>
    ''' <returns>found profile value or default</returns>
    ''' <remarks></remarks>
    Function getProfileInteger(ByVal plugin As ISynergyPlugin, ByVal strKey As String, ByVal nDefault As Integer) As Integer

    ''' <summary>
    ''' Gets a boolean from the profile
    ''' </summary>
    ''' <param name="plugin">plugin for which you want to get the boolean</param>
    ''' <param name="strKey">key of the profile value to be returned</param>
    ''' <param name="bDefault">default to return if the key is not found or conversion is incorrect</param>
    ''' <returns>found profile value or default</returns>
    ''' <remarks></remarks>
    Function getProfileBoolean(ByVal plugin As ISynergyPlugin, ByVal strKey As String, ByVal bDefault As Boolean) As Boolean

    ''' <summary>
    ''' Writes a Profile string into the profile
    ''' </summary>
    ''' <param name="plugin">Plugin for which data needs to be written</param>
    ''' <param name="strKey">key value to be written</param>
    ''' <param name="strValue">value to be written</param>
    ''' <returns>true if the value was correctly save; false otherwise</returns>
    ''' <remarks></remarks>
    Function writeProfileString(ByVal plugin As ISynergyPlugin, ByVal strKey As String, ByVal strValue As String) As Boolean

    ''' <summary>
    ''' Writes a Profile integer into the profile
    ''' </summary>
    ''' <param name="plugin">Plugin for which data needs to be written</param>
    ''' <param name="strKey">key value to be written</param>
    ''' <param name="nValue">value to be written</param>
    ''' <returns>true if the value was correctly save; false otherwise</returns>
    ''' <remarks></remarks>
    Function writeProfileInteger(ByVal plugin As ISynergyPlugin, ByVal strKey As String, ByVal nValue As Integer) As Boolean

    ''' <summary>
    ''' Writes a Profile boolean into the profile
    ''' </summary>
    ''' <param name="plugin">Plugin for which data needs to be written</param>
    ''' <param name="strKey">key value to be written</param>
    ''' <param name="bValue">value to be written</param>
    ''' <returns>true if the value was correctly save; false otherwise</returns>
    ''' <remarks></remarks>
    Function writeProfileBoolean(ByVal plugin As ISynergyPlugin, ByVal strKey As String, ByVal bValue As Boolean) As Boolean

    ''' <summary>
    ''' Set's the Synergy Framework status message
    ''' </summary>
    ''' <param name="strMessage">status message to be set</param>
    ''' <remarks></remarks>
    Sub setStatusMessage(ByVal strMessage As String)

    ''' <summary>
    ''' Clears the Synergy status message
    ''' </summary>
    ''' <remarks></remarks>
    Sub clearStatusMessage()

    ''' <summary>
    ''' Check if the framework is in development mode
    ''' </summary>
    ''' <returns>true if in developer mode; false otherwise</returns>
    ''' <remarks></remarks>
    Function isDevelopmentMode() As Boolean

    ''' <summary>
    ''' Returns the framework context
    ''' </summary>
    ''' <returns>internal or customer facing</returns>
    ''' <remarks></remarks>
    Function getFrameworkContext() As FrameworkContext

    ''' <summary>
    ''' Checks if the user is authenticated
    ''' </summary>
    ''' <returns>true if user is authenticated; false otherwise</returns>
    Function isUserAuthenticated() As Boolean

    ''' <summary>
    ''' Returns the current Synergy version
    ''' </summary>
    ''' <returns>version of the Synergy application</returns>
    Function getFrameworkVersion() As Version

    ''' <summary>
    ''' Returns the name of the logged in user
    ''' </summary>
    ''' <returns>user name or empty if not able to get name</returns>
    Function getUserName() As String

    ''' <summary>
    ''' Returns the email of the logged in user
    ''' </summary>
    ''' <returns>users email</returns>
    Function getUserEmail() As String


    ''' <summary>
    ''' Returns the framework's development context as either INTERNAL or CUSTOMER
    ''' </summary>
    ''' <remarks></remarks>
    Enum FrameworkContext
        ''' <summary>
        ''' Value 0, so a FrameworkContext variable that was never assigned reads as UNKNOWN.
        ''' </summary>
        UNKNOWN
        INTERNAL
        ''' <summary>
        ''' Implicitly 2.
        ''' </summary>
        EXTERNAL
        ''' <summary>
        ''' An alias of EXTERNAL: both names are the value 2, so a context of 2 cannot be told
        ''' apart as partner or external, and its ToString may print either name.
        ''' </summary>
        PARTNER = EXTERNAL
        ''' <summary>
        ''' Set to 3 explicitly, which is distinct from the shared value 2 of EXTERNAL and
        ''' PARTNER.
        ''' </summary>
        CUSTOMER = 3
        ' Names the framework and the plug-ins use for the values above
        GaldaLor = INTERNAL
        EMC = EXTERNAL
        Synergy = INTERNAL
        Installed = INTERNAL
        SynergyContext = INTERNAL
    End Enum

    ' -----------------------------------
    ' Metrics 
    ' -----------------------------------

    ''' <summary>
    ''' Logs a metric for the given plugin
    ''' </summary>
    ''' <param name="plugin">plugin id</param>
    ''' <param name="nPluginMetricSubCode">integer plugin Id</param>
    ''' <param name="strData">data used for the metric</param>
    ''' <returns>true if metric logged correct; false otherwise</returns>
    ''' <remarks></remarks>
    Function logPluginMetricData(ByVal plugin As ISynergyPlugin, ByVal nPluginMetricSubCode As Integer, ByVal strData As String) As Boolean

End Interface
