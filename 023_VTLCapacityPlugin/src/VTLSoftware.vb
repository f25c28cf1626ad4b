' Class for VTL Enterprise or Express
Public Class VtlSoftware

    Dim vtlVersion As String
    ''' <summary>
    ''' A Decimal, so fractional overhead values are kept exactly rather than rounded through
    ''' Double.
    ''' </summary>
    Dim vtlOverhead As Decimal
    ''' <summary>
    ''' Unsigned 32-bit, the only unsigned field here; converting a negative Integer for maxLD
    ''' throws an OverflowException rather than storing it.
    ''' </summary>
    Dim vtlMaxLD As UInt32
    ''' <summary>
    ''' Not tied to maxLD in this class; the product of the two is neither computed nor limited
    ''' here.
    ''' </summary>
    Dim vtlMaxDiskPerLD As Integer
    ''' <summary>
    ''' A count held per software version; the form keeps the user's spare count separately in
    ''' numSpares.
    ''' </summary>
    Dim vtlHotSpare As Integer
    Dim vtlNotes As String

    ' Properties for getting and setting values
    Public Property version() As String
        Get
            Return vtlVersion
        End Get
        Set(ByVal Value As String)
            vtlVersion = Value
        End Set
    End Property

    Public Property overhead() As Decimal
        Get
            Return vtlOverhead
        End Get
        Set(ByVal Value As Decimal)
            vtlOverhead = Value
        End Set
    End Property

    Public Property maxLD() As UInt32
        Get
            Return vtlMaxLD
        End Get
        Set(ByVal Value As UInt32)
            vtlMaxLD = Value
        End Set
    End Property

    Public Property maxDiskPerLD() As Integer
        Get
            Return vtlMaxDiskPerLD
        End Get
        Set(ByVal Value As Integer)
            vtlMaxDiskPerLD = Value
        End Set
    End Property

    Public Property hotSpare() As Integer
        Get
            Return vtlHotSpare
        End Get
        Set(ByVal Value As Integer)
            vtlHotSpare = Value
        End Set
    End Property

    Public Property notes() As String
        Get
            Return vtlNotes
        End Get
        Set(ByVal Value As String)
            vtlNotes = Value
        End Set
    End Property

End Class
