Imports System.Xml
Imports System.Globalization

Imports com.galdalor.pelnevan.synergy.bootstrap
Imports com.galdalor.pelnevan.synergy.common

''' <summary>
''' Each specification is stored as a hidden child node whose NodeType is one of the constants below
''' and whose TextData holds the value. The properties read and write those children by type.
''' </summary>
Public Class MyPortfolioDataSpecifications
    Inherits MyPortfolioDataContainer

#Region "Class Constants"

    Friend Const XML_TAG_NAME As String = "Specifications"

#Region "Node Types (DO NOT CHANGE - For XML backwards compatibility)"

    ''' <summary>
    ''' The XML stores these strings as NodeType, and lookups compare them exactly, so changing one
    ''' makes that entry in saved data unfindable.
    ''' </summary>
    Friend Const strTypeLocale As String = "specs.locale"
    Friend Const strTypeCreated As String = "specs.created"
    Friend Const strTypeLastModified As String = "specs.lastModified"
    Friend Const strTypeDataId As String = "specs.dataId"
    Friend Const strTypeAppVersion As String = "specs.applicationVersion"

    ' This is the name of the plugin and is used for display in case the database version is not set.
    ' This can be different from the plugin id. Keeping the name to maintain reverse compatibility.
    ' Starting with 9.2tp1 both the database version and the database source are set.
    Friend Const strTypePluginVersion As String = "specs.pluginVersion"
    Friend Const strTypePluginId As String = "specs.pluginId"

    Friend Const strTypeDatabaseVersion As String = "specs.databaseVersion"
    Friend Const strTypeDatabaseSource As String = "specs.databaseSource"

    ' Do we view this, but with things such as salability.portal hidden
    Friend Const strTypeAuthoritativeResult As String = "specs.authoritativeResult"

    ' Can the workspace be published to K2
    Friend Const strTypeCanPublish As String = "specs.canPublish"
    Friend Const strTypeDenySolutionAsSold As String = "specs.denySolutionAsSold"
    Friend Const strTypeDenySolutionAsBuilt As String = "specs.denySolutionAsBuilt"
    Friend Const strTypeDenyAuthoritative As String = "specs.denyAuthoritative"

#End Region

#End Region

#Region "Constructors"

    ''' <summary>
    ''' Constructs a new instance.
    ''' </summary>
    ''' <param name="nodeParent">The parent <see cref="MyPortfolioNode">node</see>.</param>
    ''' <param name="plugin">The <see cref="ISynergyPlugin">plugin</see> from which the specifications originated.</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal nodeParent As MyPortfolioNode, Optional ByVal plugin As ISynergyPlugin = Nothing)
        ' The tag name and the value 2 are passed to the container constructor, whose behaviour
        ' determines how this element is named and saved.
        MyBase.New(nodeParent, XML_TAG_NAME, 2)

        ' Label
        Me.Label = My.Resources.Resources.LBL_DATA_SPECS
        ' Hidden so this node does not make its parent report visible children through
        ' HasVisibleChildren.
        Me.HideNode = True

        ' Initialize the data
        updateDataID()
        ' Runs after updateDataID, so LastModified is written twice, and the second write takes
        ' its own Now() value. With no plugin, the plugin version and plugin ID are stored as
        ' empty strings.
        updateSpecs(plugin, Nothing, Nothing)
    End Sub

#End Region

#Region "Updating methods"

    ''' <summary>
    ''' Reuse is on, so calling this later overwrites the existing nodes. The data gets a new ID,
    ''' and both Created and LastModified reset to the current time.
    ''' </summary>
    Public Sub updateDataID()
        Dim nImageIndex As Integer
        Dim tstrDataID As String
        Dim tstrLabel As String

        Dim nowDateTime As DateTime

        ' Data ID and creation date
        tstrDataID = MyPortfolioNode.generateUniqueID()
        nImageIndex = 2

        nowDateTime = Now()
        ' The label uses the current culture's short date and time formats and is only for
        ' display; only TextData, the ToBinary number, is parsed back.
        tstrLabel = String.Format("{0} {1}", nowDateTime.ToShortDateString(), nowDateTime.ToShortTimeString())

        createDataNode(MyPortfolioDataSpecifications.strTypeDataId, nImageIndex, My.Resources.Resources.LBL_DATA_ID, tstrDataID, tstrDataID, True)
        ' ToBinary keeps the ticks together with the DateTime Kind, and the Created getter
        ' reverses it with Long.Parse and DateTime.FromBinary.
        createDataNode(MyPortfolioDataSpecifications.strTypeCreated, nImageIndex, My.Resources.Resources.LBL_CREATED, tstrLabel, nowDateTime.ToBinary().ToString, True)
        createDataNode(MyPortfolioDataSpecifications.strTypeLastModified, nImageIndex, My.Resources.Resources.LBL_LAST_MODIFIED, tstrLabel, nowDateTime.ToBinary().ToString, True)
    End Sub

    ''' <summary>
    ''' Every call resets all the flags to their defaults: AuthoritativeResult False, CanPublish
    ''' True and each Deny flag False. Any values set earlier through the property setters are
    ''' overwritten.
    ''' </summary>
    Public Sub updateSpecs(ByVal plugin As ISynergyPlugin, ByVal strDatabaseSource As String, ByVal strDatabaseVersion As String)

        Dim tstrLabel As String
        Dim nVersion As Version
        Dim ciLocale As CultureInfo
        Dim nImageIndex As Integer

        ' A single Now() value feeds both the label and the stored value, so the two always
        ' describe the same moment.
        Dim nowDateTime As DateTime = Now()

        ' Get locale and framework/app version information
        ciLocale = System.Globalization.CultureInfo.CurrentCulture
        nVersion = AssemblyUtil.Instance.getSynergyFrameworkVersion()
        nImageIndex = 2

        ' Last modified
        tstrLabel = String.Format("{0} {1}", nowDateTime.ToShortDateString(), nowDateTime.ToShortTimeString())
        createDataNode(MyPortfolioDataSpecifications.strTypeLastModified, nImageIndex, My.Resources.Resources.LBL_LAST_MODIFIED, tstrLabel, nowDateTime.ToBinary().ToString, True)
        ' The label shows the culture's DisplayName, while the data holds its Name, such as
        ' "en-US", which the Locale property returns.
        createDataNode(MyPortfolioDataSpecifications.strTypeLocale, nImageIndex, My.Resources.Resources.LBL_LOCALE, ciLocale.DisplayName, ciLocale.Name, True)
        createDataNode(MyPortfolioDataSpecifications.strTypeAppVersion, nImageIndex, My.Resources.Resources.LBL_APP_VERSION, nVersion.ToString(), nVersion.ToString(), True)

        Dim strPluginVersion As String = String.Empty
        Dim strPluginId As String = String.Empty
        If (plugin IsNot Nothing) Then
            strPluginVersion = plugin.getPluginVersion().ToString()
            strPluginId = plugin.getPluginId()
            ' The fallbacks apply only when the caller passed Nothing. An empty string passed in
            ' is kept, and without a plugin both values stay as the caller passed them.
            If (strDatabaseVersion Is Nothing) Then strDatabaseVersion = strPluginVersion
            If (strDatabaseSource Is Nothing) Then strDatabaseSource = plugin.getPluginName()
        End If
        createDataNode(MyPortfolioDataSpecifications.strTypePluginVersion, nImageIndex, My.Resources.Resources.LBL_PLUGIN_VERSION, strPluginVersion, strPluginVersion, True)
        createDataNode(MyPortfolioDataSpecifications.strTypePluginId, nImageIndex, My.Resources.Resources.LBL_PLUGIN_ID, strPluginId, strPluginId, True)

        ' Database version
        createDataNode(MyPortfolioDataSpecifications.strTypeDatabaseVersion, nImageIndex, My.Resources.Resources.LBL_DATABASE_VERSION, strDatabaseVersion, strDatabaseVersion, True)
        createDataNode(MyPortfolioDataSpecifications.strTypeDatabaseSource, nImageIndex, My.Resources.Resources.LBL_DATABASE_SOURCE, strDatabaseSource, strDatabaseSource, True)

        ' Can save/publish
        createDataNode(MyPortfolioDataSpecifications.strTypeAuthoritativeResult, nImageIndex, My.Resources.Resources.LBL_AUTHORITATIVE_RESULT, False.ToString, False.ToString, True)
        createDataNode(MyPortfolioDataSpecifications.strTypeCanPublish, nImageIndex, My.Resources.Resources.LBL_CAN_PUBLISH, True.ToString, True.ToString, True)
        createDataNode(MyPortfolioDataSpecifications.strTypeDenySolutionAsSold, nImageIndex, My.Resources.Resources.LBL_DENY_SOLUTION_AS_SOLD, False.ToString, False.ToString, True)
        createDataNode(MyPortfolioDataSpecifications.strTypeDenySolutionAsBuilt, nImageIndex, My.Resources.Resources.LBL_DENY_SOLUTION_AS_BUILT, False.ToString, False.ToString, True)
        createDataNode(MyPortfolioDataSpecifications.strTypeDenyAuthoritative, nImageIndex, My.Resources.Resources.LBL_DENY_AUTHORITATIVE, False.ToString, False.ToString, True)
    End Sub

#End Region

#Region "Properties"

    ' Specifications
    Public ReadOnly Property Locale() As String
        Get
            Return CStr(GetChildNodeData(MyPortfolioDataSpecifications.strTypeLocale))
        End Get
    End Property
    Public ReadOnly Property Created() As DateTime
        Get
            Dim strBinaryString As String = CStr(GetChildNodeData(MyPortfolioDataSpecifications.strTypeCreated))
            ' When this node is missing, GetChildNodeData returns an empty string and Long.Parse
            ' throws a FormatException.
            Return DateTime.FromBinary(Long.Parse(strBinaryString))
        End Get
    End Property
    Public Property LastModified() As DateTime
        Get
            Dim strBinaryString As String = CStr(GetChildNodeData(MyPortfolioDataSpecifications.strTypeLastModified))
            Return DateTime.FromBinary(Long.Parse(strBinaryString))
        End Get

        Set(ByVal valueDateTime As DateTime)
            Dim strDateTime As String = valueDateTime.ToBinary().ToString()

            ' Updates an existing node only. The label value is the ToBinary number itself, not
            ' the short date and time format that updateSpecs writes.
            SetChildNodeData(MyPortfolioDataSpecifications.strTypeLastModified, strDateTime, My.Resources.Resources.LBL_LAST_MODIFIED, strDateTime)
        End Set
    End Property
    Public ReadOnly Property DataID() As String
        Get
            Return CStr(GetChildNodeData(MyPortfolioDataSpecifications.strTypeDataId))
        End Get
    End Property
    Public ReadOnly Property AppVersion() As String
        Get
            Return CStr(GetChildNodeData(MyPortfolioDataSpecifications.strTypeAppVersion))
        End Get
    End Property
    Public ReadOnly Property PluginVersion() As String
        Get
            Return CStr(GetChildNodeData(MyPortfolioDataSpecifications.strTypePluginVersion))
        End Get
    End Property
    Public ReadOnly Property PluginID() As String
        Get
            Return CStr(GetChildNodeData(MyPortfolioDataSpecifications.strTypePluginId))
        End Get
    End Property
    Public Property DatabaseVersion() As String
        Get
            Return CStr(GetChildNodeData(MyPortfolioDataSpecifications.strTypeDatabaseVersion))
        End Get

        Set(ByVal value As String)
            ' Setting Nothing stores an empty TextData and leaves the label unchanged, because
            ' SetChildNodeData updates the label only when a label value is given.
            SetChildNodeData(MyPortfolioDataSpecifications.strTypeDatabaseVersion, value, My.Resources.Resources.LBL_DATABASE_VERSION, value)
        End Set
    End Property
    Public Property DatabaseSource() As String
        Get
            Return CStr(GetChildNodeData(MyPortfolioDataSpecifications.strTypeDatabaseSource))
        End Get

        Set(ByVal value As String)
            SetChildNodeData(MyPortfolioDataSpecifications.strTypeDatabaseSource, value, My.Resources.Resources.LBL_DATABASE_SOURCE, value)
        End Set
    End Property
    Public Property AuthoritativeResult() As Boolean
        Get
            ' Boolean.Parse accepts "True" or "False" in any case, and throws on an empty string,
            ' for example when the node is missing.
            Return Boolean.Parse(CStr(GetChildNodeData(MyPortfolioDataSpecifications.strTypeAuthoritativeResult)))
        End Get

        Set(ByVal bValue As Boolean)
            ' bValue.ToString() yields "True" or "False", the same form the getter parses. The
            ' same string also becomes the label value, so the label reads "prefix: True".
            Dim strValue As String = bValue.ToString()

            SetChildNodeData(MyPortfolioDataSpecifications.strTypeAuthoritativeResult, strValue, My.Resources.Resources.LBL_AUTHORITATIVE_RESULT, strValue)
        End Set
    End Property
    Public Property CanPublish() As Boolean
        Get
            Return Boolean.Parse(CStr(GetChildNodeData(MyPortfolioDataSpecifications.strTypeCanPublish)))
        End Get

        Set(ByVal bValue As Boolean)
            Dim strValue As String = bValue.ToString()

            ' Like the other flag setters, this lasts only until the next updateSpecs call, which
            ' resets CanPublish to True.
            SetChildNodeData(MyPortfolioDataSpecifications.strTypeCanPublish, strValue, My.Resources.Resources.LBL_CAN_PUBLISH, strValue)
        End Set
    End Property
    Public Property DenySolutionAsSold() As Boolean
        Get
            Return Boolean.Parse(CStr(GetChildNodeData(MyPortfolioDataSpecifications.strTypeDenySolutionAsSold)))
        End Get

        Set(ByVal bValue As Boolean)
            Dim strValue As String = bValue.ToString()

            SetChildNodeData(MyPortfolioDataSpecifications.strTypeDenySolutionAsSold, strValue, My.Resources.Resources.LBL_DENY_SOLUTION_AS_SOLD, strValue)
        End Set
    End Property
    Public Property DenySolutionAsBuilt() As Boolean
        Get
            Return Boolean.Parse(CStr(GetChildNodeData(MyPortfolioDataSpecifications.strTypeDenySolutionAsBuilt)))
        End Get

        Set(ByVal bValue As Boolean)
            Dim strValue As String = bValue.ToString()

            SetChildNodeData(MyPortfolioDataSpecifications.strTypeDenySolutionAsBuilt, strValue, My.Resources.Resources.LBL_DENY_SOLUTION_AS_BUILT, strValue)
        End Set
    End Property
    Public Property DenyAuthoritative() As Boolean
        Get
            ' Parsed the same way as the other flags, so data loaded with text other than "True"
            ' or "False" makes this getter throw.
            Return Boolean.Parse(CStr(GetChildNodeData(MyPortfolioDataSpecifications.strTypeDenyAuthoritative)))
        End Get

        Set(ByVal bValue As Boolean)
            Dim strValue As String = bValue.ToString()

            SetChildNodeData(MyPortfolioDataSpecifications.strTypeDenyAuthoritative, strValue, My.Resources.Resources.LBL_DENY_AUTHORITATIVE, strValue)
        End Set
    End Property
#End Region


End Class
