Imports com.galdalor.pelnevan.synergy.pluginAPI

''' <summary>
''' Abstract docked form: each subclass supplies its page path through GetHomePageRelativeURL and
''' may override DetectSizer.
''' </summary>
Public MustInherit Class frmPerformanceSizing
    Inherits SynergyForm

    ''' <summary>
    ''' Passed ByRef into DetectSizer, so whatever a subclass stores here carries over from one
    ''' completed document to the next.
    ''' </summary>
    Dim localSizerVersion As String = String.Empty

    Public Sub New(ByVal plugin As SynergyPlugin, Optional ByVal mpSource As MyPortfolioDataRootNode = Nothing)
        MyBase.New(plugin, mpSource)

    End Sub
    ''' <summary>
    ''' The constructor does not call InitializeComponent itself, so the designer controls exist
    ''' only once this override has run.
    ''' </summary>
    Protected Overrides Sub initializeForm()
        InitializeComponent()
    End Sub

    Friend Const strInternalUrlBase As String = "http://perf-build.internal.example/"
    Friend Const strPartnerUrlBase As String = "http://partners.example/sizingTools/"

    ''' <summary>
    ''' Receives the same context that GetHomePageURL switches on, so a subclass can return
    ''' different paths for the internal and partner bases.
    ''' </summary>
    Protected MustOverride Function GetHomePageRelativeURL(ByVal context As pluginAPI.ISynergyPluginOwner.FrameworkContext) As String

    ''' <summary>
    ''' Picks a base from the plugin's framework context and appends the subclass path. For example,
    ''' the Partner context with a path of "db/index.htm" gives the partner base followed by that
    ''' path. Any other context gives an empty string.
    ''' </summary>
    Protected Function GetHomePageURL() As String
        Dim context As ISynergyPluginOwner.FrameworkContext = myPlugin.getFrameworkContext()

        Dim url As String = Nothing

        Select Case context

            Case ISynergyPluginOwner.FrameworkContext.Internal
                url = strInternalUrlBase + GetHomePageRelativeURL(context)

            Case ISynergyPluginOwner.FrameworkContext.Partner
                url = strPartnerUrlBase + GetHomePageRelativeURL(context)
            Case Else
                url = ""

        End Select

        Return url
    End Function
    ''' <summary>
    ''' The default reports that no tool was found. An override gets the page text, can store a
    ''' version in the shared field and change the label text, and its result controls the detected
    ''' icon.
    ''' </summary>
    Protected Overridable Function DetectSizer(ByVal strDocumentText As String, ByRef strLocalSizerVersion As String, ByRef lblSizerDetected As System.Windows.Forms.Label) As Boolean

        Return False

    End Function

    ''' <summary>
    ''' Used both when the form loads and by the Reload button.
    ''' </summary>
    Private Sub LoadHomePage()

        Dim url As String = GetHomePageURL()
        If url IsNot Nothing Then
            WebBrowser1.Navigate(url)
        End If

    End Sub

    Private Sub bbBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbBack.Click
        WebBrowser1.GoBack()
    End Sub

    Private Sub bbForward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbForward.Click
        WebBrowser1.GoForward()
    End Sub

    Private Sub bbRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbRefresh.Click
        WebBrowser1.Refresh()
    End Sub

    Private Sub bbHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbHome.Click

        LoadHomePage()

    End Sub

    Private Sub bbStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbStop.Click
        WebBrowser1.Stop()
    End Sub

    ''' <summary>
    ''' Runs after each document finishes loading. It updates the navigation buttons, hides the
    ''' progress display when the value is 0 or 100, and sets the status icons.
    ''' </summary>
    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        bbBack.Enabled = WebBrowser1.CanGoBack
        bbForward.Enabled = WebBrowser1.CanGoForward
        bbStop.Enabled = False

        If ToolStripProgressBar1.Value = 0 Or ToolStripProgressBar1.Value = 100 Then
            ToolStripProgressBar1.Visible = False
            ToolStripStatusLabel1.Visible = False
        Else
            ToolStripProgressBar1.Visible = True
            ToolStripStatusLabel1.Visible = True
        End If

        ' Worked out again for every completed document, so the detected icon can be switched off.
        pbSizerDetectedTrue.Visible = DetectSizer(WebBrowser1.DocumentText, localSizerVersion, lblSizerDetected)

        ' The configuration and layout icons lie on top of their False counterparts at the same
        ' position. Nothing in this class hides them again, so once shown they stay visible.
        If WebBrowser1.DocumentText.Contains("Suggested Configurations") Then
            pbSizerConfigurationReceivedTrue.Visible = True
        End If

        If WebBrowser1.DocumentText.Contains("Layout Suggestions</title>") Then
            pbSizerLayoutReceivedTrue.Visible = True
            ' Copy to My Portfolio starts disabled and is enabled only after a layout page has
            ' loaded.
            bbCopyToMyPortfolio.Enabled = True
        End If


    End Sub

    Private Sub WebBrowser1_Navigating(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserNavigatingEventArgs) Handles WebBrowser1.Navigating

        ' DocumentCompleted disables this again, so Stop is active only while a load is pending.
        bbStop.Enabled = True

    End Sub

    ''' <summary>
    ''' Takes the target address from the browser's status text and loads it in this same control.
    ''' </summary>
    Private Sub WebBrowser1_NewWindow(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles WebBrowser1.NewWindow
        Dim newAddress As String = WebBrowser1.StatusText.ToString()
        WebBrowser1.Navigate(newAddress)
        e.Cancel = True
    End Sub
    Private Sub webBrowser1_ProgressChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserProgressChangedEventArgs) Handles WebBrowser1.ProgressChanged
        ' Scales progress to a percentage: 50 of 200 gives 25, which shows the bar. A zero
        ' maximum, or a current value above the maximum, leaves the previous value in place.
        If Not e.MaximumProgress = 0 And e.MaximumProgress >= e.CurrentProgress And e.CurrentProgress >= 0 Then
            ToolStripProgressBar1.Value = Convert.ToInt32(100 * e.CurrentProgress / e.MaximumProgress)
        End If

        If ToolStripProgressBar1.Value = 0 Or ToolStripProgressBar1.Value = 100 Then
            ToolStripProgressBar1.Visible = False
            ToolStripStatusLabel1.Visible = False
        Else
            ToolStripProgressBar1.Visible = True
            ToolStripStatusLabel1.Visible = True
        End If
    End Sub

    Private Sub frmPerformanceSizingDatabase_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadHomePage()
    End Sub
End Class
