' Class for the tape drive model
Public Class VtapeDrive

    ''' <summary>
    ''' Pairs a display name with a Decimal capacity; neither setter validates, so a zero or
    ''' negative capacity is stored as given.
    ''' </summary>
    Dim vtapeName As String
    Dim vtapeRawCapacity As Decimal

    ' Properties for getting and setting values
    Public Property name() As String
        Get
            Return vtapeName
        End Get
        Set(ByVal Value As String)
            vtapeName = Value
        End Set
    End Property

    ''' <summary>
    ''' Decimal keeps fractional capacities exact.
    ''' </summary>
    Public Property rawCapacity() As Decimal
        Get
            Return vtapeRawCapacity
        End Get
        Set(ByVal Value As Decimal)
            vtapeRawCapacity = Value
        End Set
    End Property

End Class
