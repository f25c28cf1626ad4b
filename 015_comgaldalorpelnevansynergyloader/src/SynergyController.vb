Imports Microsoft.VisualBasic.ApplicationServices
Imports com.galdalor.pelnevan.synergy.bootstrap
Imports System.Reflection

''' <summary>
''' Lazily created singleton that drives the application model. OnInitialize runs the update check
''' and loads the framework plugin, then the base class raises Startup and builds the main form, and
''' each lifecycle event is passed on to that framework.
''' </summary>
Class SynergyController : Inherits WindowsFormsApplicationBase
#Region " Private Declarations "
    Private Shared objLock As New Object()
    Private Shared scInstance As SynergyController = Nothing
    ''' <summary>
    ''' Stays Nothing until OnInitialize loads it; the event forwarders below use it unchecked, so
    ''' they depend on initialization having succeeded.
    ''' </summary>
    Private synergyFramework As ISynergyFramework = Nothing
#End Region

#Region " Private Constructors "
    Private Sub New()
        ' With single-instance mode a second launch passes its command line to the running
        ' process, which raises StartupNextInstance, and the second process then exits.
        Me.IsSingleInstance = True
    End Sub
#End Region

#Region " Public Properties "
    ''' <summary>
    ''' Returns Object, so callers bind late or convert it to SynergyController; the lock makes sure
    ''' racing threads still create only one instance.
    ''' </summary>
    Public Shared ReadOnly Property Instance() As Object
        Get
            SyncLock objLock
                If (scInstance Is Nothing) Then
                    scInstance = New SynergyController()
                End If
            End SyncLock
            Return scInstance
        End Get
    End Property

    Friend ReadOnly Property Framework() As ISynergyFramework
        Get
            Return synergyFramework
        End Get
    End Property
#End Region

#Region " ApplicationBase Overrides "
    Protected Overrides Sub OnCreateMainForm()
        ' The base class calls this after Startup, so the framework is already loaded by then.
        Me.MainForm = Me.Framework.createMainForm()
    End Sub

    Protected Overrides Sub OnCreateSplashScreen()
        Me.SplashScreen = Nothing
    End Sub

    Protected Overrides Function OnInitialize(ByVal commandLineArgs As System.Collections.ObjectModel.ReadOnlyCollection(Of String)) As Boolean
        Try
            MyBase.OnInitialize(commandLineArgs)
            SupportUtil.Initialize()

            'per DR 196004, we don't want to do the auto update in debug mode
            Dim developmentMode As Boolean = bootstrap.BootCommon.Instance.getDevelopmentMode()

            Dim dialog As bootstrap.frmCheckForUpdates = New bootstrap.frmCheckForUpdates(True, developmentMode)
            Dim dr As DialogResult = dialog.ShowDialog()
            ' Returning False tells the base class to stop before Startup and the main form, so a
            ' No answer ends the launch without loading the plugin.
            If dr = DialogResult.No Then
                Return False
            End If

            ' Can yield Nothing when no type matches, in which case the next Framework call throws
            ' and the catch below handles it as fatal.
            synergyFramework = Me.getSynergyFramework()

            'log metrics when the app is started
            Dim vstr As String = AssemblyUtil.Instance.getSynergyFrameworkVersion.ToString
            Me.Framework.logMetricData("com.galdalor.pelnevan.synergy.SynergyApp", 1, 0, vstr)

            'Initialize the framework after logging version, so that if framework fails to inirialize, 
            ' then synergy could still log version if needed
            Me.Framework.onInitialize(commandLineArgs)
        Catch ex As Exception
            'here, there is the general assumption that if an exception was not
            'caught during the initialize phase that it is an exception that
            'is fatal to the starting up of the application.
            SynergyExceptionHandler.Instance.GlobalExceptionHandler(Me, ex)
            ' In development mode the handler rethrows instead, because the sender here is the
            ' controller and not the handler, so the wrapped exception leaves Run.
            Return False
        End Try

        Return True
    End Function

    Private Sub SynergyController_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
        Me.Framework.startup(sender, e)
    End Sub

    Private Sub SynergyController_StartupNextInstance(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupNextInstanceEventArgs) Handles Me.StartupNextInstance
        Me.Framework.startupNextInstance(sender, e)
    End Sub

    Private Sub SynergyController_Shutdown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shutdown
        Me.Framework.shutdown(sender, e)
    End Sub

    Private Sub SynergyController_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
        SynergyExceptionHandler.Instance.GlobalExceptionHandler(sender, e.Exception)
        ' Tells the base class to end the application after the report rather than carry on.
        e.ExitApplication = True
    End Sub

#End Region

#Region " Private Event Handlers "
    Private Sub SynergyController_NetworkAvailabilityChanged(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.Devices.NetworkAvailableEventArgs) Handles Me.NetworkAvailabilityChanged

    End Sub
#End Region

#Region " Private Functions "
    ''' <summary>
    ''' Loads SynergyFramework.dll from the application directory and returns an instance of the
    ''' first concrete type implementing ISynergyFramework, or Nothing if none does; a missing file
    ''' or unloadable types throw out to OnInitialize's catch.
    ''' </summary>
    Private Function getSynergyFramework() As ISynergyFramework
        Dim _framework As ISynergyFramework = Nothing

        Dim appDir As String = AssemblyUtil.Instance.getApplicationDirectory
        Dim path As String = appDir + "\SynergyFramework.dll"
        Dim assy As Assembly = Nothing
        assy = Assembly.LoadFrom(path)
        If assy IsNot Nothing Then
            Dim candidateType As Type
            For Each candidateType In assy.GetTypes
                ' The interface is matched by full name, so a type built against another copy of
                ' the interface also passes here; the TypeOf test below keeps only instances the
                ' loader can actually cast.
                If candidateType.GetInterface(GetType(com.galdalor.pelnevan.synergy.bootstrap.ISynergyFramework).FullName) IsNot Nothing AndAlso _
                        Not candidateType.IsAbstract Then
                    Dim obj As Object = assy.CreateInstance(candidateType.FullName, False)
                    If TypeOf (obj) Is com.galdalor.pelnevan.synergy.bootstrap.ISynergyFramework Then
                        _framework = DirectCast(obj, ISynergyFramework)
                        Exit For
                    End If
                End If

            Next

        End If

        Return _framework
    End Function

#End Region

End Class
