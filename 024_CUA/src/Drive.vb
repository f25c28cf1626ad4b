''' <summary>
''' Plain record of one disk drive: each property just reads or writes its private backing field,
''' with no validation or conversion. Every field except driveNumber is a String, so capacity and
''' speed are kept as text and must be parsed before any numeric comparison or sum.
''' </summary>
Public Class drive
    ''' <summary>
    ''' Integer backing field, so an unset drive number reads as 0 and cannot be told apart from a
    ''' drive explicitly numbered 0.
    ''' </summary>
    Private driveNumber_value As Integer
    Public Property driveNumber() As Integer
        Get
            Return Me.driveNumber_value
        End Get
        Set(ByVal value As Integer)
            Me.driveNumber_value = value
        End Set
    End Property

    Private shelfNumber_value As String
    Public Property shelfNumber() As String
        Get
            Return Me.shelfNumber_value
        End Get
        Set(ByVal value As String)
            Me.shelfNumber_value = value
        End Set
    End Property

    ''' <summary>
    ''' Loop number is text here and in diskLoop, so any match between the two compares strings, and
    ''' differently formatted values such as 01 and 1 are not equal.
    ''' </summary>
    Private loopNumber_value As String
    Public Property loopNumber() As String
        Get
            Return Me.loopNumber_value
        End Get
        Set(ByVal value As String)
            Me.loopNumber_value = value
        End Set
    End Property

    Private shelfAddress_value As String
    Public Property shelfAddress() As String
        Get
            Return Me.shelfAddress_value
        End Get
        Set(ByVal value As String)
            Me.shelfAddress_value = value
        End Set
    End Property

    Private driveAddress_value As String
    Public Property driveAddress() As String
        Get
            Return Me.driveAddress_value
        End Get
        Set(ByVal value As String)
            Me.driveAddress_value = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing until assigned; callers reading capacity before it is set get Nothing, not an empty
    ''' string.
    ''' </summary>
    Private driveCapacity_value As String
    Public Property driveCapacity() As String
        Get
            Return Me.driveCapacity_value
        End Get
        Set(ByVal value As String)
            Me.driveCapacity_value = value
        End Set
    End Property

    Private driveSpeed_value As String
    Public Property driveSpeed() As String
        Get
            Return Me.driveSpeed_value
        End Get
        Set(ByVal value As String)
            Me.driveSpeed_value = value
        End Set
    End Property

    ''' <summary>
    ''' Stored exactly as given, with no trimming or uniqueness check, so two drive records may
    ''' carry the same serial number.
    ''' </summary>
    Private driveSerialNumber_value As String
    Public Property driveSerialNumber() As String
        Get
            Return Me.driveSerialNumber_value
        End Get
        Set(ByVal value As String)
            Me.driveSerialNumber_value = value
        End Set
    End Property

End Class
