Imports System.Web
Imports com.galdalor.pelnevan.synergy.common

' Singleton Pattern for Plug Ins to Talk to the Synergy Application
Public Class SynergyPluginOwner
    Implements com.galdalor.pelnevan.synergy.pluginAPI.ISynergyPluginOwner

    ''' <summary>
    ''' Settings file for per-plug-in values, one section per plug-in id. The "Public" values
    ''' used when no plug-in is given come from the application's own settings instead.
    ''' </summary>
    Private Const strPluginSettingsFilename As String = "PluginSettings.ini"

    ''' <summary>
    ''' Shared application settings. This class only reads them, and only their "Public"
    ''' section; nothing is ever written to them through this class.
    ''' </summary>
    Private synSettings As SynergySettings
    Private iniPlugins As IniFile

#Region "Singleton"

    ''' <summary>
    ''' Created lazily on the first getInstance call and then returned to every caller.
    ''' </summary>
    Private Shared instance As SynergyPluginOwner = Nothing
    ''' <summary>
    ''' Lock that guards creation, so two threads calling getInstance at the same moment cannot
    ''' build two owners.
    ''' </summary>
    Private Shared objLock As New Object

    ''' <summary>
    ''' Every call takes the lock, not just the first one. This keeps the Nothing check and the
    ''' assignment together, at the cost of a lock on every call.
    ''' </summary>
    Public Shared Function getInstance() As SynergyPluginOwner
        SyncLock objLock
            If (instance Is Nothing) Then
                instance = New SynergyPluginOwner()
            End If
        End SyncLock
        Return instance
    End Function

#End Region

#Region "Constructors"

    ''' <summary>
    ''' Private so that getInstance is the only way to get an owner. The ini file is opened once
    ''' here and shared by every plug-in that uses this owner.
    ''' </summary>
    Private Sub New()
        synSettings = SynergySettings.Instance
        iniPlugins = New IniFile(strPluginSettingsFilename)
    End Sub

#End Region

#Region "Forms Related Methods"

    ''' <summary>
    ''' Hands the form to the main window, so plug-in forms are hosted the same way as the
    ''' application's own forms.
    ''' </summary>
    Public Sub showForm(ByVal theForm As System.Windows.Forms.Form) Implements com.galdalor.pelnevan.synergy.pluginAPI.ISynergyPluginOwner.showForm
        frmMainSynergy.Instance.ShowForm(theForm)
    End Sub

#End Region

#Region "MyPortfolio Related Methods"

    ''' <summary>
    ''' Copies into the portfolio with no parent location and Preserve behaviour, by delegating
    ''' to the full overload.
    ''' </summary>
    Public Sub copyDataToMyPortfolio(ByVal data As pluginAPI.MyPortfolioDataRootNode) Implements pluginAPI.ISynergyPluginOwner.copyDataToMyPortfolio
        copyDataToMyPortfolio(data, Nothing, pluginAPI.ISynergyPluginOwner.CopyBehavior.Preserve)
    End Sub

    ''' <summary>
    ''' Same as the full overload with Preserve behaviour, placing the data under the given
    ''' parent.
    ''' </summary>
    Public Sub copyDataToMyPortfolio(ByVal data As pluginAPI.MyPortfolioDataRootNode, ByVal parent As pluginAPI.MyPortfolioLocation) Implements pluginAPI.ISynergyPluginOwner.copyDataToMyPortfolio
        copyDataToMyPortfolio(data, parent, pluginAPI.ISynergyPluginOwner.CopyBehavior.Preserve)
    End Sub


    ''' <summary>
    ''' Asks the main window to show My Portfolio first and only then checks whether it is open.
    ''' It passes the data, parent and behaviour unchanged to the projects form, which decides
    ''' whether the copy is accepted.
    ''' </summary>
    Public Sub copyDataToMyPortfolio(ByVal data As pluginAPI.MyPortfolioDataRootNode, ByVal parent As pluginAPI.MyPortfolioLocation, ByVal behavior As pluginAPI.ISynergyPluginOwner.CopyBehavior) Implements pluginAPI.ISynergyPluginOwner.copyDataToMyPortfolio
        Dim bCopy As Boolean = False
        'make sure MyPortfolio is open first
        frmMainSynergy.Instance.ShowMyPortfolio(Nothing)

        ' CounterProject stays at zero when My Portfolio could not be shown. In that case the
        ' user sees a message box, and nothing is copied or logged.
        If CounterProject > 0 Then 'this is used to check if MyPortfolio is open
            ' A metric entry with the plug-in's id and version is written only when
            ' receivePluginData returns True. A rejected copy leaves no metrics record.
            If frmProjects.Instance.receivePluginData(data, parent, behavior) Then
                metrics.SynergyMetricsLog.logData(data.Specifications.PluginID, 202, 0, data.Specifications.PluginVersion)
            End If

        Else
            MsgBox("My Portfolio is currently not open.")
        End If
    End Sub

#End Region

#Region "Licensing Related Methods"

    ''' <summary>
    ''' True as soon as the licence manager returns at least one key for this product guid. A
    ''' guid with no keys gives an empty list and so False.
    ''' </summary>
    Public Function hasValidLicenseKey(ByVal guid As String) As Boolean Implements pluginAPI.ISynergyPluginOwner.hasValidLicenseKey
        Dim licenseKeys As New ArrayList

        Dim licManager As licensing.LicenseManager = licensing.LicenseManager.getInstance()
        licenseKeys = licManager.getProductLicenseKeys(guid, True)

        If licenseKeys.Count > 0 Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Gets the same key list as hasValidLicenseKey, then looks up each key's licence record
    ''' and tests its features text. An empty key list skips the loop and returns False.
    ''' </summary>
    Public Function isFeatureEnabled(ByVal guid As String, ByVal featureName As String) As Boolean Implements pluginAPI.ISynergyPluginOwner.isFeatureEnabled
        Dim licenseKeys As ArrayList
        Dim licManager As licensing.LicenseManager = licensing.LicenseManager.getInstance()
        licenseKeys = licManager.getProductLicenseKeys(guid, True)
        Dim bFeatureEnabled As Boolean = False

        Dim strFeatures As String
        'loop through available licenses to check for given plugin
        For Each strKey As String In licenseKeys
            strFeatures = licManager.getLicenses().Item(strKey).features
            ' Licences whose features text is Nothing or empty are skipped, so they never
            ' enable a feature.
            If strFeatures Is Nothing = False AndAlso strFeatures.Length > 0 Then
                ' InStr returns the 1-based position of the match or 0, and any nonzero value
                ' converts to True. For example, features "Export,Print" and featureName
                ' "Print" give 8, so the feature is enabled. This is a plain substring test
                ' with no splitting on separators.
                If InStr(strFeatures, featureName) Then
                    bFeatureEnabled = True
                    ' One matching licence is enough, so the remaining keys are not examined.
                    Exit For
                End If
            End If
        Next

        Return bFeatureEnabled
    End Function

#End Region

#Region "Settings Related Methods"

    ''' <summary>
    ''' With a plug-in, the value comes from that plug-in's section of the ini file. With
    ''' Nothing, the call goes to the string overload, which reads the "Public" section of the
    ''' application settings. Only one store is read per call.
    ''' </summary>
    Public Function getProfileString(ByVal plugin As pluginAPI.ISynergyPlugin, ByVal strKey As String, ByVal strDefault As String) As String Implements pluginAPI.ISynergyPluginOwner.getProfileString
        Dim result As String = Nothing
        If plugin IsNot Nothing Then
            result = iniPlugins.GetString(plugin.getPluginId, strKey, strDefault)
        Else
            result = getProfileString("Public", strKey, strDefault)
        End If
        Return result
    End Function

    ''' <summary>
    ''' Reads any section of the application settings directly, so a caller is not limited to
    ''' "Public" here.
    ''' </summary>
    Public Function getProfileString(ByVal strSection As String, ByVal strKey As String, ByVal strDefault As String) As String Implements pluginAPI.ISynergyPluginOwner.getProfileString
        Return synSettings.getValue(strSection, strKey, strDefault)
    End Function

    ''' <summary>
    ''' Uses the same split as getProfileString, and nDefault is passed unchanged to whichever
    ''' store is read. The starting value of -1 is always overwritten before it is returned.
    ''' </summary>
    Public Function getProfileInteger(ByVal plugin As pluginAPI.ISynergyPlugin, ByVal strKey As String, ByVal nDefault As Integer) As Integer Implements pluginAPI.ISynergyPluginOwner.getProfileInteger
        Dim result As Integer = -1
        If plugin IsNot Nothing Then
            result = iniPlugins.GetInteger(plugin.getPluginId, strKey, nDefault)
        Else
            result = synSettings.getValue("Public", strKey, nDefault)
        End If
        Return result
    End Function

    ''' <summary>
    ''' Uses the same store selection as getProfileInteger, with bDefault passed through.
    ''' </summary>
    Public Function getProfileBoolean(ByVal plugin As pluginAPI.ISynergyPlugin, ByVal strKey As String, ByVal bDefault As Boolean) As Boolean Implements pluginAPI.ISynergyPluginOwner.getProfileBoolean
        Dim result As Boolean = False
        If plugin IsNot Nothing Then
            result = iniPlugins.GetBoolean(plugin.getPluginId, strKey, bDefault)
        Else
            result = synSettings.getValue("Public", strKey, bDefault)
        End If
        Return result
    End Function

    ''' <summary>
    ''' Writes always go to the plug-in's own ini section, never to the application settings.
    ''' The plugin argument must not be Nothing because its id names the section. The True
    ''' result is returned whatever the write did.
    ''' </summary>
    Public Function writeProfileString(ByVal plugin As pluginAPI.ISynergyPlugin, ByVal strKey As String, ByVal strValue As String) As Boolean Implements pluginAPI.ISynergyPluginOwner.writeProfileString
        iniPlugins.WriteString(plugin.getPluginId, strKey, strValue)
        Return True
    End Function

    Public Function writeProfileInteger(ByVal plugin As pluginAPI.ISynergyPlugin, ByVal strKey As String, ByVal nValue As Integer) As Boolean Implements pluginAPI.ISynergyPluginOwner.writeProfileInteger
        iniPlugins.WriteInteger(plugin.getPluginId, strKey, nValue)
        Return True
    End Function

    Public Function writeProfileBoolean(ByVal plugin As pluginAPI.ISynergyPlugin, ByVal strKey As String, ByVal bValue As Boolean) As Boolean Implements pluginAPI.ISynergyPluginOwner.writeProfileBoolean
        iniPlugins.WriteBoolean(plugin.getPluginId, strKey, bValue)
        Return True
    End Function

#End Region

#Region "Displays Request License Dialog to the User"

    ''' <summary>
    ''' Opens the options dialog modally with the Support tab already selected. The call blocks
    ''' until the user closes the dialog.
    ''' </summary>
    Public Sub requestLicense() Implements pluginAPI.ISynergyPluginOwner.requestLicense
        Dim License As New frmOptions()
        License.TabControl1.SelectedTab = License.Support
        License.ShowDialog()
    End Sub

#End Region

#Region "Helper Methods for the StatusBar"

    Public Sub clearStatusMessage() Implements pluginAPI.ISynergyPluginOwner.clearStatusMessage
        frmMainSynergy.Instance.clearStatusMessage()
    End Sub

    Public Sub setStatusMessage(ByVal strMessage As String) Implements pluginAPI.ISynergyPluginOwner.setStatusMessage
        frmMainSynergy.Instance.setStatusMessage(strMessage)
    End Sub

#End Region

#Region "Is Development Mode"

    ''' <summary>
    ''' Returns the application-wide developer flag, so every plug-in sees the same value.
    ''' </summary>
    Public Function isDevelopmentMode() As Boolean Implements pluginAPI.ISynergyPluginOwner.isDevelopmentMode
        Return com.galdalor.pelnevan.synergy.common.modCommon.bDeveloperFlag
    End Function

#End Region

#Region "Framework related methods"

    ''' <summary>
    ''' Maps the login utility's context onto the plug-in API's own enum, so plug-ins never see
    ''' the login types.
    ''' </summary>
    Public Function getFrameworkContext() As pluginAPI.ISynergyPluginOwner.FrameworkContext Implements pluginAPI.ISynergyPluginOwner.getFrameworkContext
        Dim login As LoginUtil.LoginContext = LoginUtil.Instance.Context
        ' Any login context other than the two mapped below leaves this at Nothing. For an
        ' enum that is its zero value, and that value is what the caller receives.
        Dim ctx As pluginAPI.ISynergyPluginOwner.FrameworkContext = Nothing
        If login = LoginUtil.LoginContext.EMC Then
            ctx = pluginAPI.ISynergyPluginOwner.FrameworkContext.EMC
        ElseIf login = LoginUtil.LoginContext.GaldaLor Then
            ctx = pluginAPI.ISynergyPluginOwner.FrameworkContext.GaldaLor
        End If

        Return ctx
    End Function

    Public Function isUserAuthenticated() As Boolean Implements pluginAPI.ISynergyPluginOwner.isUserAuthenticated
        Return LoginUtil.Instance.Authenticated
    End Function

    ''' <summary>
    ''' The data is URL-encoded before logging; for example, "a b&amp;c" is recorded as
    ''' "a+b%26c". The plug-in's id and the caller's sub-code go with it, and the metrics call's
    ''' result is returned unchanged.
    ''' </summary>
    Public Function logPluginMetricData(ByVal plugin As pluginAPI.ISynergyPlugin, ByVal nPluginMetricSubCode As Integer, ByVal strData As String) As Boolean Implements pluginAPI.ISynergyPluginOwner.logPluginMetricData
        Dim sMyData As String
        sMyData = System.Web.HttpUtility.UrlEncode(strData)
        Return metrics.SynergyMetricsLog.logData(plugin.getPluginId(), 7, nPluginMetricSubCode, sMyData)
    End Function

    Public Function getFrameworkVersion() As System.Version Implements pluginAPI.ISynergyPluginOwner.getFrameworkVersion
        Return com.galdalor.pelnevan.synergy.bootstrap.AssemblyUtil.Instance.getSynergyFrameworkVersion()
    End Function

    ''' <summary>
    ''' Both identity methods read the licensed user from the licence manager, not the login
    ''' state used by isUserAuthenticated.
    ''' </summary>
    Public Function getUserEmail() As String Implements pluginAPI.ISynergyPluginOwner.getUserEmail
        Return licensing.LicenseManager.getInstance.getUserEmail()
    End Function

    Public Function getUserName() As String Implements pluginAPI.ISynergyPluginOwner.getUserName
        Return licensing.LicenseManager.getInstance.getLicenseUserFullName()
    End Function

#End Region

End Class
