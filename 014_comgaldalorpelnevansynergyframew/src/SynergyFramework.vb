Imports System.Collections.ObjectModel
Imports System.Reflection

Imports com.galdalor.pelnevan.synergy.bootstrap
Imports com.galdalor.pelnevan.synergy.common
Imports com.galdalor.pelnevan.synergy.licensing
Imports com.galdalor.pelnevan.synergy.metrics
''' <summary>
''' Drives the application life cycle for the host: startup initialisation, hand-off from a second
''' launch, and shutdown metrics. onInitialize reads development mode and stops the process when
''' licensing fails to initialise. It then queues command-line files on frmMainSynergy, publishes
''' LicensingHandler to plugins and shows the splash screen. A later launch routes its arguments
''' through the same processCommandLine, then asks the main form to process its import queue.
''' shutdown logs a close record and posts the metrics log to a remote endpoint.
''' </summary>
Public Class SynergyFramework
    Implements ISynergyFramework

#Region "private members"
    ''' <summary>
    ''' Set when the instance is constructed; shutdown measures the session length from it when no
    ''' main form exists.
    ''' </summary>
    Private timeStarted As DateTime = DateTime.Now
    ''' <summary>
    ''' Cached assembly GUID shared by all instances; an empty value means it has not yet been read.
    ''' </summary>
    Private Shared strGUID As String = String.Empty
#End Region

#Region "Constructors"
    Sub New()
    End Sub
#End Region

#Region "ISnergyFramework Implementation"
    Shared ReadOnly Property GUID() As String
        Get
            If strGUID.Length <= 0 Then
                strGUID = AssemblyUtil.Instance.getAssemblyGUID(System.Reflection.Assembly.GetExecutingAssembly)
            End If
            Return strGUID
        End Get
    End Property

    Public Function createMainForm() As Form Implements ISynergyFramework.createMainForm
        Return frmMainSynergy.Instance
    End Function

    Public Sub logMetricData(ByVal strID As String, ByVal nCode As Integer, ByVal nSubCode As Integer, ByVal strData As String) Implements ISynergyFramework.logMetricData
        SynergyMetricsLog.logData(strID, nCode, nSubCode, strData)
    End Sub

    '------------------------------------------------------------------------------
    ' void onInitialize()
    '
    ' Initialization functions of the application at startup
    '
    ' Arguments:
    ' ~~~~~~~~~~
    ' commandLineArgs - the command line arguments passed at program start
    '
    ' Returns:
    ' ~~~~~~~~
    ' void
    '
    ' Metrics:
    ' ~~~~~~~~
    ' none
    Public Sub onInitialize(ByVal commandLineArgs As ReadOnlyCollection(Of String)) Implements ISynergyFramework.onInitialize
        bDeveloperFlag = BootCommon.Instance.getDevelopmentMode()

        ' Licensing initialises before anything else uses it, and a False result ends the process
        ' with exit code 1 before any form is shown.
        If LicenseManager.initLicensing(GUID) = False Then
            Environment.Exit(1)
        End If

        ' File names from the command line go to the main form's import queue rather than being
        ' opened here.
        processCommandLine(commandLineArgs, True)

        ' Plugins reach licensing through this shared property, so it is set before the splash
        ' screen is shown.
        com.galdalor.pelnevan.synergy.pluginAPI.SynergyPluginCommon.Licensing = LicensingHandler.Instance
        Dim frmSplash As frmSplashScreen = New frmSplashScreen()
        frmSplash.Show()
    End Sub

    '------------------------------------------------------------------------------
    ' void shutdown()
    '
    ' Finalization functions of the application as it closes
    '
    ' Arguments:
    ' ~~~~~~~~~~
    ' sender  - Object that initiated the close event
    ' e       - Arguments that may be passwd to this event handler
    '
    ' Returns:
    ' ~~~~~~~~
    ' void
    '
    ' Metrics:
    ' ~~~~~~~~
    ' 2  - close
    '    0   subcode/summary - sub code
    '   id    - string  - command ID selected (if known, such as from the menus)
    '   usages - integer - number of "uses" of this command during the session
    '   time   - number  - milliseconds since this command was first invoked or chosen
    Public Sub shutdown(ByVal sender As Object, ByVal e As System.EventArgs) Implements ISynergyFramework.shutdown
        Dim strMetricData As String = Nothing
        ' With no main form, the record holds elapsed seconds, zero, and elapsed seconds again,
        ' separated by tabs. Example: 95 seconds gives "95", tab, "0", tab, "95".
        If frmMainSynergy.frmInstance Is Nothing Then
            Dim nElapsed As Long = TimeUtil.getElapsedSeconds(timeStarted)
            strMetricData = String.Format("{1}{0}{2}{0}{3}", ControlChars.Tab, _
                                                       nElapsed, _
                                                       0, _
                                                       nElapsed)
        Else
            'need to log metric data only if the main form was initialized
            strMetricData = frmMainSynergy.Instance.getUsageMetricsData()
        End If
        ' Code 2 with sub code 0 is the close record, and it is written before the post below.
        logMetricData("com.galdalor.pelnevan.synergy.SynergyApp", 2, 0, strMetricData)

        Dim smMetrics As SynergyMetricsLog = SynergyMetricsLog.Instance
        ' The poster is built with the licensing handler and sends the shared metrics log
        ' instance.
        Dim smPost As SynergyMetricsPost = New SynergyMetricsPost(LicensingHandler.Instance)
        smPost.postData(smMetrics, "http://metrics.example/PostMetrics/PostMetrics.ashx")
    End Sub

    '------------------------------------------------------------------------------
    ' void startup()
    '
    ' Performs any initialization necessary when the assembly loads on startup.
    ' This is a noop for the SynergyFramework class
    '
    ' Arguments:
    ' ~~~~~~~~~~
    ' sender  - Object that initiated the startup event
    ' e       - Arguments that may be passwd to this event handler
    '
    ' Returns:
    ' ~~~~~~~~
    ' void
    '
    ' Metrics:
    ' ~~~~~~~~
    ' none
    Public Sub startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Implements ISynergyFramework.startup

    End Sub

    '------------------------------------------------------------------------------
    ' void startupNextInstance()
    '
    ' Restores the main form to the foreground if another process is attempting
    ' to start Synergy when it already is running.
    '
    ' Arguments:
    ' ~~~~~~~~~~
    ' sender  - Object that initiated the event
    ' e       - Arguments that may be passwd to this event handler
    '
    ' Returns:
    ' ~~~~~~~~
    ' void
    '
    ' Metrics:
    ' ~~~~~~~~
    ' none
    Public Sub startupNextInstance(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupNextInstanceEventArgs) Implements ISynergyFramework.startupNextInstance
        ' Brings the running window forward, queues the new launch's arguments with bFirstInstance
        ' False, then processes the queue at once.
        e.BringToForeground = True
        processCommandLine(e.CommandLine, False)
        frmMainSynergy.Instance.processImportQueueFiles()
    End Sub

    '----------------------------------------------------------------------------
    ' Private processCommandLine()
    '
    ' processes the command line arguments passed at program start
    '
    ' Arguments:
    ' ~~~~~~~~~~
    ' args             - list of arguments to process
    ' bFirstInstance   - indicates the first instance of this application
    '                     if the app is already running, this would be false
    '
    ' Returns:
    ' ~~~~~~~~
    ' void
    '
    ' Metrics:
    ' ~~~~~~~~
    ' none
    Private Sub processCommandLine(ByVal args As ReadOnlyCollection(Of String), ByVal bFirstInstance As Boolean)
        ' Options match case-insensitively through ToLower, and any argument that is not an option
        ' is queued as a file name. -dev and -nodev are accepted and do nothing here, which keeps
        ' them out of the file queue.
        For Each strArg As String In args
            Dim strOptLower As String = strArg.ToLower
            Select Case strOptLower
                ' These flags are only ever set to True here, so a later launch can switch them on
                ' but never off.
                Case "-devproxyhost"
                    bUseDevProxyHost = True
                Case "-devproxypath"
                    bUseDevProxyPath = True
                Case "-externalcontext"
                    bForceExternalContext = True
                Case "-dev"
                Case "-nodev"
                Case Else
                    frmMainSynergy.Instance.addFilenameToImportQueue(strArg)
            End Select
        Next
    End Sub
#End Region
End Class
