Partial Public Class UsageTimeCounter
    ''' <summary>
    ''' Tracks how long the application has run and how much of that time was idle. start
    ''' records the start time and the initial idle state under objLock, the one-argument
    ''' handleIdleChanged passes each change on with a zero Long, and getMetricsValue reports
    ''' elapsed, used and idle seconds from dtTimeStarted and lTotalIdleTime. start must run
    ''' first, because dtTimeStarted otherwise holds DateTime's default value.
    ''' </summary>
    Public ReadOnly Property TotalIdleTime() As Long
        Get
            Return lTotalIdleTime
        End Get
    End Property

    Public ReadOnly Property IsIdle() As Boolean
        Get
            Return bIdleState
        End Get
    End Property

    Public Sub start(ByVal bIdle As Boolean)
        SyncLock (objLock)
            bIdleState = bIdle
            dtTimeStarted = DateTime.Now
            ' dtLastIdleStart holds the moment idling began only when starting idle; otherwise
            ' it is tick zero.
            dtLastIdleStart = IIf(bIdle, DateTime.Now, New DateTime(0))
            bStarted = True
        End SyncLock
    End Sub

    Public Function handleIdleChanged(ByVal bIdle As Boolean) As Boolean
        Return handleIdleChanged(bIdle, 0L)
    End Function

    Public Function getMetricsValue() As String
        Dim dtNow As DateTime = DateTime.Now

        Dim lSecondsElapsed As Long = Math.Floor(dtNow.Subtract(dtTimeStarted).TotalSeconds)
        Dim lSecondsUsed As Long = lSecondsElapsed - lTotalIdleTime
        Dim arrTime() As Object = {" ", lSecondsElapsed, lSecondsUsed, lTotalIdleTime}
        ' Used time is elapsed time minus idle time, so 100 seconds elapsed with 30 idle gives
        ' "100 70 30".
        Dim strTimeValue As String = String.Format("{1}{0}{2}{0}{3}", arrTime)

        Return strTimeValue
    End Function

    Private dtTimeStarted As DateTime
    Private dtLastIdleStart As DateTime
    Private lTotalIdleTime As Long
    Private bIdleState, bStarted As Boolean
    Private objLock As Object

End Class
