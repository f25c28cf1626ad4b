Imports Microsoft.VisualBasic.ApplicationServices
Imports com.galdalor.pelnevan.synergy.bootstrap
Imports System.Threading
Imports System.Web

''' <summary>
''' Singleton that funnels every fatal error, whether from a catch block, the UI thread or the app
''' domain, into GlobalExceptionHandler, which logs a metric, reports to the user, shuts the
''' framework down and kills the process.
''' </summary>
Class SynergyExceptionHandler
#Region " Private Declarations "
    Private Shared objLock As New Object()
    Private Shared sehInstance As SynergyExceptionHandler = Nothing
#End Region

#Region " Private Constructors "
    Private Sub New()
    End Sub
#End Region

#Region " Public Properties "
    ''' <summary>
    ''' Returns Object, so member calls on it are late bound; the returned instance is also the
    ''' sender value that GlobalExceptionHandler treats as already caught.
    ''' </summary>
    Public Shared ReadOnly Property Instance() As Object
        Get
            SyncLock objLock
                If (sehInstance Is Nothing) Then
                    sehInstance = New SynergyExceptionHandler()
                End If
            End SyncLock
            Return sehInstance
        End Get
    End Property
#End Region

#Region " Public Methods "
    Public Sub enableExceptionHandler()
        'Attach handlers to catch any unhandled exceptions so that the application
        'state can save state in both modal and non-modal Form.ShowDialog calls.
        'In studying the internal .Net framework code, it was found that the Unhanlded exception Mode
        'is only respected during Show() calls and NOT DialogShow() calls.  For DialogShow() calls, the exception
        'mode is temporarily overridden to a value of 'ThrowException' so that if there are unhandled exceptions
        'then these will tear down the framework.  So we have to use proper try/catch blocks with Modal initiation.

        'attach handler for unhandled thread exceptions
        RemoveHandler Application.ThreadException, AddressOf OnThreadUnhandledException
        ' Removing before adding keeps repeated calls from attaching the handler twice, which
        ' would report one exception twice.
        AddHandler Application.ThreadException, AddressOf OnThreadUnhandledException

        'NOTE: No need to trap both the Application.ThreadException and the AppDomain.UnhandledException for the capture grid UI Thread:
        Application.SetUnhandledExceptionMode(UnhandledExceptionMode.CatchException)

        'Also note that this won't capture any AOP Blocking Queue background tasks unhandled exceptions.  These are thrown from another domain.
        'attach handler for unhandled Domain Exceptions (thread exceptions eventually become rethrown as a domain exceptions anyway):
        RemoveHandler AppDomain.CurrentDomain.UnhandledException, AddressOf OnDomainUnhandledException
        AddHandler AppDomain.CurrentDomain.UnhandledException, AddressOf OnDomainUnhandledException
    End Sub

    Private Sub OnDomainUnhandledException(ByVal sender As Object, ByVal e As System.UnhandledExceptionEventArgs)
        ' ExceptionObject is typed Object, so it is cast to Exception before joining the common
        ' path.
        Me.GlobalExceptionHandler(sender, CType(e.ExceptionObject, Exception))
    End Sub

    Private Sub OnThreadUnhandledException(ByVal sender As Object, ByVal e As ThreadExceptionEventArgs)
        Me.GlobalExceptionHandler(sender, e.Exception)
    End Sub

    Public Sub GlobalExceptionHandler(ByVal sender As Object, ByVal e As Exception)
        Dim evtArgs As New Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs(True, e)

        ' Only Main passes this handler as sender; calls from the controller and from the two
        ' event wrappers pass other senders, so in development mode they all rethrow wrapped in an
        ' ApplicationException and nothing below runs.
        If BootCommon.Instance.getDevelopmentMode And Not sender Is Me Then
            'For DEBUGGING mode, should rethrow as an application error.
            'So that the code stops in the class where the error was thrown from.
            'The debuger can then rewind to the call stack and figure out what thrwo-catch code
            'caused the error.
            ' ... This results in a long term hang of the framework background process (even though it still says running),
            '       and results in a hang of the VB.Net IDE after the application terminates.
            Throw New ApplicationException("Synergy Framework caught an exception.  See the InnerException for details", e)

            'otherwise, for release mode, do normal shutdown of the application so the VB.Net IDE landscape
            'does not have problems by killing background threads severed from the IDE.
        End If

        ' Metrics go out first, while the framework is still running, and DoShutdown comes after
        ' the user is told, so the framework is stopped last before the kill.
        LogExceptionToMetrics(e)

        ' log the error, alert the user, and save everything
        SupportUtil.Instance.HandleException(e, True)

        'Shutdown the application
        Me.DoShutdown()

        'NOTE: THIS MUST BE CALLED LAST since it shutsdown ALL threads including the thread on which it is called from.
        'force a termination of all threads and forms immediately and exit the main UI thread.
        Process.GetCurrentProcess.Kill()
        Application.Exit()

    End Sub

    ''' <summary>
    ''' Sends one metric holding the failing assembly, message and stack; it is skipped when any
    ''' link from the exception to its assembly is Nothing or the framework is not yet loaded, and
    ''' its own errors are swallowed so reporting always goes on.
    ''' </summary>
    Private Sub LogExceptionToMetrics(ByVal e As Exception)
        Try
            If (Not e Is Nothing AndAlso Not e.TargetSite Is Nothing AndAlso Not e.TargetSite.Module Is Nothing AndAlso Not e.TargetSite.Module.Assembly Is Nothing) Then

                'log the exception and assembly separately from
                'the error message/stack trace so that can more easily summarize
                'active exceptions without having to do text processing of the 
                'exception metric data
                Dim ctlr As SynergyController = SynergyController.Instance
                ' Nothing when the failure came before getSynergyFramework returned, such as
                ' during the update check or a failed plugin load.
                Dim framework As ISynergyFramework = ctlr.Framework
                If Not framework Is Nothing Then

                    'To log the info, we will put both the assembly name and the error
                    'message into the format argument tag.  This isn't ideal, but is 
                    'needed for the summary functions to easily parse out the data.
                    Dim vstr As String = e.TargetSite.Module.Assembly.FullName
                    Dim msg As String = System.Web.HttpUtility.UrlEncode(e.Message)
                    ' URL encoding turns tabs and line breaks into escapes such as %09, so the
                    ' only raw tabs left in the record are the separators.
                    Dim stack As String = System.Web.HttpUtility.UrlEncode(SupportUtil.Instance.EnhancedStackTrace(e))

                    Dim argsArr() As Object = {ControlChars.Tab, vstr, msg, stack}
                    ' Argument 0 is the tab separator, so a message of Bad value gives the
                    ' assembly's full name, a tab, Bad+value, a tab and the encoded stack.
                    Dim args As String = String.Format("{1}{0}{2}{0}{3}", argsArr)

                    framework.logMetricData("com.galdalor.pelnevan.synergy.SynergyApp", 8, 0, args)
                End If
            End If
        Catch ex As Exception
            'by catching all exceptions, we are able to successfully report the
            'passed in exception through the main gui.  Without this code, ex
            'would be thrown from the framework thread and caught in the codedom constructor code
            System.Diagnostics.Debug.Print("Exception: {0}", ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Calls the framework's shutdown with no sender or arguments, the same method the Shutdown
    ''' event forwards to, and swallows any error so the process kill still runs.
    ''' </summary>
    Private Sub DoShutdown()
        Try
            Dim ctlr As SynergyController = SynergyController.Instance
            Dim synergyFramework As ISynergyFramework = ctlr.Framework
            If Not synergyFramework Is Nothing Then
                synergyFramework.shutdown(Nothing, Nothing)
            End If
        Catch ex As Exception
            'ignore
        End Try
    End Sub
#End Region

End Class
