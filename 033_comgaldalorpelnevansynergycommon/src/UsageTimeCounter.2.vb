Partial Public Class UsageTimeCounter
    Public Sub New()
        objLock = New Object()
    End Sub

    ''' <summary>
    ''' Records a change of idle state and returns True when the state did change (False before
    ''' start or when the state is the same). Going idle marks the idle stretch as begun
    ''' lIdleSeconds ago, though not before start; going active adds that stretch's whole seconds
    ''' to lTotalIdleTime.
    ''' </summary>
    Public Function handleIdleChanged(ByVal bIdle As Boolean, ByVal lIdleSeconds As Long) As Boolean
        SyncLock (objLock)
            If (Not bStarted) OrElse (bIdle = bIdleState) Then Return False
            If bIdle Then
                dtLastIdleStart = DateTime.Now.AddSeconds(-lIdleSeconds)
                If dtLastIdleStart < dtTimeStarted Then dtLastIdleStart = dtTimeStarted
            Else
                lTotalIdleTime += CLng(Math.Floor(DateTime.Now.Subtract(dtLastIdleStart).TotalSeconds))
            End If
            bIdleState = bIdle
            Return True
        End SyncLock
    End Function
End Class
