Partial Public Class SynergyMetricsLog
    ''' <summary>
    ''' Private, so Instance is the only way to the log; it settles the log file's path (moving an
    ''' old copy from the application directory) before the first record is written.
    ''' </summary>
    Private Sub New()
        initLogFile()
    End Sub
End Class
