Imports Microsoft.VisualBasic.ApplicationServices
Imports com.galdalor.pelnevan.synergy.bootstrap

Module modMain
    ''' <summary>
    ''' Windows Forms needs the UI thread in a single-threaded apartment, so Main carries STAThread
    ''' before any form or dialog is created.
    ''' </summary>
    <STAThread()> _
    Public Sub Main(ByVal args() As String)
        ' In development mode Run gets no try block and no global handlers, so exceptions pass
        ' straight out of Main to the debugger or to the framework's own handling.
        If BootCommon.Instance.getDevelopmentMode Then
            'if in development mode we don't want our local exception handler
            'catching errors in the synergy loader so that the synergy app
            'can provide the exception handler.  Otherwise, we get two
            'exception handlers getting invoked which can cause a race condition
            'and also creates two error messages which is just annoying
            SynergyController.Instance.Run(args)
        Else
            'if not in development mode, then we don't want exceptions to
            'cause the synergy loader to terminate.  However, we do want
            'some reporting to be provided, so we provide our own exception
            'handling mechanism during the initialization phase
            SynergyExceptionHandler.Instance.enableExceptionHandler()

            Try
                SynergyController.Instance.Run(args)
            Catch ex As Exception
                ' Passing the handler itself as sender marks the exception as already caught, so
                ' GlobalExceptionHandler logs and shuts down instead of rethrowing.
                SynergyExceptionHandler.Instance.GlobalExceptionHandler(SynergyExceptionHandler.Instance, ex)
            End Try
        End If
    End Sub
End Module
