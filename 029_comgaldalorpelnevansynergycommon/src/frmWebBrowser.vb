Imports com.galdalor.pelnevan.synergy.bootstrap
Imports com.galdalor.pelnevan.synergy.common
Imports com.galdalor.pelnevan.synergy.pluginAPI
Imports ICreate.Controls.Bars

''' <summary>
''' Base for browser windows: subclasses supply the home URL and form name, and may override the
''' home button text and a cache path relative to the application directory, where returning Nothing
''' turns off the cached fallback.
''' </summary>
Public MustInherit Class frmWebBrowser
    Inherits SynergyForm

    Public MustOverride Function getHomePageURL() As String
    Public MustOverride Function getFormName() As String
    Public Overridable Function getHomeButtonText() As String
        Return "Home"
    End Function
    Public Overridable Function getLocalCachePath() As String
        Return Nothing
    End Function

    Public Sub New()
        MyBase.New(Nothing, Nothing)
    End Sub
    Protected Overrides Sub initializeForm()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Titles come from the overridable functions on Load, once the subclass is fully constructed.
    ''' </summary>
    Private Sub wbControl_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = getFormName()
        Me.TabText = getFormName()
        bbHome.Text = getHomeButtonText()
        loadHomePage() 'home
    End Sub

    Private Sub bbBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbBack.Click
        wbControl.GoBack()
    End Sub

    Private Sub bbForward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbForward.Click
        wbControl.GoForward()
    End Sub

    Private Sub bbRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbRefresh.Click
        wbControl.Refresh()
    End Sub

    Private Sub bbHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbHome.Click
        loadHomePage()
    End Sub

    Private Sub bbStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbStop.Click
        wbControl.Stop()
    End Sub

    Private Sub wbControl_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles wbControl.DocumentCompleted
        bbBack.Enabled = wbControl.CanGoBack
        bbForward.Enabled = wbControl.CanGoForward
        ' Any completed document ends loading, so Stop stays disabled until the next Navigating
        ' event enables it again.
        bbStop.Enabled = False

        ' An empty DocumentType is treated as a failed load; if that happens on the home page, the
        ' window switches to the cached copy.
        If (wbControl.DocumentType.Length <= 0) Then 'Only check the URL for properly loaded documents: some such as WSDL files do not set a .DocumentType but are still completed.
            Dim navigateToUrl As String = wbControl.Url.AbsoluteUri

            If navigateToUrl = getHomePageURL() Then    'at home page?
                Dim cachePath As String = getLocalCachePath()
                If (cachePath IsNot Nothing) Then 'if called for AND home page AND failing: should show LOCAL cached version
                    ' The cached page is a file path whose URL differs from the home URL, so
                    ' loading it cannot trigger this fallback again.
                    navigateToUrl = AssemblyUtil.Instance.getApplicationDirectory() & "\" & cachePath
                    wbControl.Navigate(navigateToUrl)
                End If
            End If
        End If
    End Sub

    Private Sub wbControl_Navigating(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserNavigatingEventArgs) Handles wbControl.Navigating
        bbStop.Enabled = True
        ' Runs before every navigation, including the cached fallback, so the login cookie is set
        ' for each request.
        LoginUtil.Instance.setWebBrowserLoginCookie()
    End Sub

    Private Sub loadHomePage()
        wbControl.Navigate(getHomePageURL())
    End Sub
End Class
