' (AnalyticsTraker) This class logs ALL the DRABETRO Metric Log 
Public Class DRABETROMetricsLog
    Private Shared lckInstance As New Object
    Private Shared lckLog As New Object
    Private Shared smlInstance As DRABETROMetricsLog = Nothing

    ''' <summary>
    ''' Lazily creates one shared instance; the lock on lckInstance stops two threads from each
    ''' creating one.
    ''' </summary>
    Public Shared ReadOnly Property Instance() As DRABETROMetricsLog
        Get
            SyncLock (lckInstance)
                If (smlInstance Is Nothing) Then
                    smlInstance = New DRABETROMetricsLog
                End If

                Return smlInstance
            End SyncLock
        End Get
    End Property

    Public Shared Sub logDRABETROMetrics(ByVal metricsCode As Integer, ByVal companyName As String, ByVal projectName As String)
        ' The key joins project then company with a slash; for example, project "P1" and
        ' company "C1" give "P1/C1".
        Dim MetricKey As Object = projectName & "/" & companyName
        ' Goes straight to the shared plugin without using Instance.
        DRABETRO_Globals.myPlugin.logMetric(metricsCode, MetricKey)
    End Sub

End Class
