Partial Public Class UsageTimeCounter
    Public Sub New()
        objLock = New Object()
    End Sub

    ''' <summary>
    ''' Records a change of idle state and returns True when the state did change (False before
    ''' start or when the state is the same). Going idle marks the idle stretch as begun
    ''' lIdleSeconds ago, though neither before start nor before the previous stretch ended;
    ''' going active adds the stretch's whole seconds to lTotalIdleTime and keeps its end in
    ''' dtLastIdleStart, so idle time never exceeds elapsed time.
    ''' </summary>
    Public Function handleIdleChanged(ByVal bIdle As Boolean, ByVal lIdleSeconds As Long) As Boolean
        SyncLock (objLock)
            If (Not bStarted) OrElse (bIdle = bIdleState) Then Return False
            Dim dtNow As DateTime = DateTime.Now
            If bIdle Then
                Dim dtIdleStart As DateTime = dtNow.AddSeconds(-lIdleSeconds)
                If dtIdleStart < dtTimeStarted Then dtIdleStart = dtTimeStarted
                If dtIdleStart < dtLastIdleStart Then dtIdleStart = dtLastIdleStart
                dtLastIdleStart = dtIdleStart
            Else
                lTotalIdleTime += CLng(Math.Floor(dtNow.Subtract(dtLastIdleStart).TotalSeconds))
                dtLastIdleStart = dtNow
            End If
            bIdleState = bIdle
            Return True
        End SyncLock
    End Function
End Class
