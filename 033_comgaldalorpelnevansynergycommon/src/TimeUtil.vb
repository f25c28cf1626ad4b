''' <summary>
''' Provides shared helpers that measure whole seconds or milliseconds elapsed since a start
''' time, and that convert between DateTime and Integer second counts measured from
''' dateUnixOrigin.
''' </summary>
Public Class TimeUtil


    Shared Function getElapsedSeconds(ByVal dateStart As DateTime) As Long
        Dim elapsedSeconds As Long
        ' Math.Floor rounds down, so 2.9 elapsed seconds give 2 and a start half a second in
        ' the future gives -1.
        elapsedSeconds = Math.Floor((DateTime.Now() - dateStart).TotalSeconds)
        Return elapsedSeconds
    End Function

    Shared Function getElapsedMilliseconds(ByVal dateStart As DateTime)
        Dim elapsedMilliSeconds As Long
        elapsedMilliSeconds = Math.Floor((DateTime.Now() - dateStart).TotalMilliseconds)
        Return elapsedMilliSeconds
    End Function

    Shared dateUnixOrigin As DateTime = New DateTime(1970, 1, 1, 0, 0, 0, DateTimeKind.Utc)

    Shared Function getUnixTime() As Integer
        Dim nSeconds As Double = (DateTime.UtcNow - dateUnixOrigin).TotalSeconds
        Dim nUnixTimeSeconds As Integer = CInt(Math.Floor(nSeconds))
        Return nUnixTimeSeconds
    End Function

    Shared Function convertToUnixTime(ByVal theDate As DateTime) As Integer
        ' Local times are moved to UTC before subtracting, and convertFromUnixTime returns
        ' local time, so a round trip keeps the wall-clock time with fractional seconds
        ' dropped.
        Dim nSeconds As Double = (theDate.ToUniversalTime - dateUnixOrigin).TotalSeconds
        Dim nUnixTimeSeconds As Integer = CInt(Math.Floor(nSeconds))
        Return nUnixTimeSeconds
    End Function

    Shared Function convertFromUnixTime(ByVal nUnixTime As Integer) As DateTime
        Dim theDate As DateTime = dateUnixOrigin.AddSeconds(nUnixTime).ToLocalTime

        Return theDate
    End Function
End Class
