Imports com.galdalor.pelnevan.synergy.common

Public Class SynergyForm
    ''' <summary>
    ''' The plugin that owns this form; the event handlers check it for Nothing first and then skip
    ''' their metrics, status and cleanup calls, while cloneForm calls it without that check.
    ''' </summary>
    Protected myPlugin As SynergyPlugin = Nothing

    Private myDefaultFloatingSize As Size

    ' start usage counting when brought to the front (focus)
    ' stop counting when sent to the back (lost focus)
    Private bShown As Boolean
    ''' <summary>
    ''' True from activation or focus gain until deactivation or focus loss; IdleStateChanged treats
    ''' the form as idle whenever this is False, whatever its caller passed in.
    ''' </summary>
    Private bActive As Boolean
    ''' <summary>
    ''' Tracks time in use: started on the first activation, fed every idle or active transition
    ''' afterwards, and read once when the form closes.
    ''' </summary>
    Private usageCounter As UsageTimeCounter

    Public Sub New()
        ' Delegates to the two-argument constructor, passing Nothing for both arguments.
        Me.New(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Builds the form for plugin (Nothing for the framework's own windows) and, when cloneFrom is
    ''' given, fills it from that My Portfolio data.
    ''' </summary>
    Public Sub New(ByVal plugin As SynergyPlugin, ByVal cloneFrom As MyPortfolioDataRootNode)
        MyBase.New()
        InitializeComponent()
        myPlugin = plugin
        usageCounter = New UsageTimeCounter()
        If (plugin IsNot Nothing AndAlso plugin.isPluginSingleInstance()) Then
            plugin.singleFormInstance = Me
        End If
        initializeForm()
        cloneFromData(cloneFrom)
    End Sub

    ''' <summary>
    ''' Hook for subclasses; the base version does nothing.
    ''' </summary>
    Protected Overridable Sub initializeForm()
    End Sub

    ''' <summary>
    ''' Hook for subclasses to rebuild their content from a data root; empty in the base class.
    ''' </summary>
    Protected Overridable Sub cloneFromData(ByVal data As MyPortfolioDataRootNode)
    End Sub

    ''' <summary>
    ''' Only an object whose run-time type is exactly MyPortfolioDataRootNode is cloned, because the
    ''' check compares types with Is; a derived node or any other type makes the call do nothing.
    ''' The copy comes from the node factory and is handed to the plugin together with the " -
    ''' cloned" suffix.
    ''' </summary>
    Protected Sub cloneForm(ByVal objData As Object)
        ' clone form with corresponding data here
        ' user can clone any form
        If objData.GetType Is GetType(MyPortfolioDataRootNode) Then
            Dim curData As MyPortfolioDataRootNode
            Dim clonedData As MyPortfolioNode

            curData = CType(objData, MyPortfolioDataRootNode)
            clonedData = MyPortfolioNodeFactory.Instance.cloneNode(curData)

            myPlugin.openNewForm(clonedData, " - cloned")
        End If
    End Sub

    Private Sub mnuCloseTab_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCloseTab.Click
        Me.Close()
    End Sub
    Public Property DefaultFloatingSize() As Size
        Get
            Return myDefaultFloatingSize
        End Get
        Set(ByVal Value As Size)
            myDefaultFloatingSize = Value
        End Set
    End Property

    Public Overrides Property Text() As String
        Get
            Return MyBase.Text
        End Get
        Set(ByVal Value As String)
            MyBase.Text = Value
            ' Keeps the dock tab label equal to the caption, so setting Text once updates both.
            TabText = Value
        End Set
    End Property

    Private Sub SynergyForm_DockStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DockStateChanged
        ' The float window is reached through Pane, so a floating form without a pane is left as
        ' it is.
        If Me.IsFloat AndAlso (Not Me.Pane Is Nothing) Then
            ' detach from Synergy form so it stays on top
            Me.Pane.FloatWindow.Owner = Nothing
            Me.Pane.FloatWindow.Parent = Nothing
        End If
    End Sub

    Private Sub SynergyForm_FormClosed( _
              ByVal sender As Object, _
              ByVal e As System.Windows.Forms.FormClosedEventArgs _
            ) Handles Me.FormClosed
        ' Mark the instance handle as being freed.
        If Not myPlugin Is Nothing Then
            ' ----------------------------------------------------------------------
            ' Send one time usage metrics usage count
            ' ----------------------------------------------------------------------
            Dim usageCountStr As String = usageCounter.getMetricsValue
            ' Logs the usage counter's value under code 4 before the plugin's reference is
            ' dropped; this runs only when a plugin was set.
            com.galdalor.pelnevan.synergy.metrics.SynergyMetricsLog.logData( _
                  Me.myPlugin.getPluginId, _
                  4, _
                  0, _
                  usageCountStr _
                  )

            ' Clears the plugin's reference to this form now that it is closed.
            myPlugin.singleFormInstance = Nothing
        End If
    End Sub

    Private Sub SynergyForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' ----------------------------------------------------------------------
        ' Send one time form loaded data
        ' ----------------------------------------------------------------------
        If Not myPlugin Is Nothing Then
            ' A plugin without a version logs an empty string instead of failing; the load entry
            ' uses code 3.
            Dim myversion As Version = myPlugin.getPluginVersion
            Dim metricsValue As String = String.Empty
            If Not myversion Is Nothing Then
                metricsValue = myversion.ToString
            End If
            com.galdalor.pelnevan.synergy.metrics.SynergyMetricsLog.logData( _
                  myPlugin.getPluginId, _
                  3, _
                  0, _
                  metricsValue _
                  )
        End If

    End Sub

    Private Sub SynergyForm_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        bActive = True
        If Not bShown Then
            ' first time
            bShown = True
            ' Counting starts only on the first activation; bShown is never reset, so every later
            ' activation takes the else branch and only reports activity.
            usageCounter.start(False)

            ' message plugin to clear out any status bar message when it gets focus again
            If (Not myPlugin Is Nothing) Then myPlugin.clearOwnerStatusMessage()
        Else
            ' going active after being on the back already
            IdleStateChanged(False, 0)
        End If
    End Sub

    Private Sub SynergyForm_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        bActive = False
        ' Losing activation reports idle with zero idle seconds.
        IdleStateChanged(True, 0)
    End Sub

    ''' <summary>
    ''' Public, so callers outside the form can report idle time; the form's own handlers always
    ''' pass 0 seconds.
    ''' </summary>
    Public Sub IdleStateChanged(ByVal bIdle As Boolean, ByVal lIdleSeconds As Long)
        ' Example: while inactive, a call with (False, 120) becomes (True, 120) and forwards 120;
        ' while active the same call stays active and forwards 0, because seconds are passed on
        ' only when idle.
        If Not bActive Then bIdle = True

        ' The console line is written only when handleIdleChanged returns True and the developer
        ' flag is set; the name shown falls back to the form's type name when there is no plugin.
        If usageCounter.handleIdleChanged(bIdle, IIf(bIdle, lIdleSeconds, 0)) Then
            ' we have activity
            Dim strName As String = Me.GetType.Name
            If Not myPlugin Is Nothing Then strName = myPlugin.getPluginName

            If (modCommon.bDeveloperFlag) Then
                Console.WriteLine( _
                    String.Format( _
                        "{0} {1} idle: {2}", _
                        strName, _
                        IIf(usageCounter.IsIdle, "idle", "active"), _
                        usageCounter.TotalIdleTime _
                    ) _
                    )
            End If
        End If
    End Sub

    Private Sub SynergyForm_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        ' The focus handlers repeat what Activated and Deactivate do, so one change of state may
        ' be reported by both handlers.
        bActive = True
        IdleStateChanged(False, 0)
    End Sub

    Private Sub SynergyForm_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus
        bActive = False
        IdleStateChanged(True, 0)
    End Sub
End Class
