' (AnalyticsTraker) This class logs ALL the DRABETRO Metric Log 
Public Class SDSMetricsLog
    Public Enum SDSOutputType
        VisioOutput = MetricCode.SDS_VisioOutput
        VisioBasicOutput = MetricCode.SDS_Lite_VisioOutput
    End Enum

    Private Shared lckInstance As New Object
    Private Shared lckLog As New Object
    Private Shared smlInstance As SDSMetricsLog = Nothing

    ''' <summary>
    ''' Lazily creates one shared instance; the lock on lckInstance stops two threads from each
    ''' creating one.
    ''' </summary>
    Public Shared ReadOnly Property Instance() As SDSMetricsLog
        Get
            SyncLock (lckInstance)
                If (smlInstance Is Nothing) Then
                    smlInstance = New SDSMetricsLog
                End If

                Return smlInstance
            End SyncLock
        End Get
    End Property

    Public Shared Sub logSDSMetrics(ByVal metricsCode As Integer, ByVal companyName As String, ByVal projectName As String)
        ' The key joins project then company with a slash; for example, project "P1" and
        ' company "C1" give "P1/C1".
        Dim MetricKey As Object = projectName & "/" & companyName
        ' Goes straight to the shared plugin without using Instance.
        SDS_Globals.myPlugin.logMetric(metricsCode, MetricKey)
    End Sub

End Class
