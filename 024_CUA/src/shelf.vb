''' <summary>
''' Describes one disk shelf with text-only properties. frmCUA.addShelf fills shelfNumber,
''' loopNumber and shelfAddress from integers, which VB converts to strings, and leaves the module
''' and firmware properties unset. Because the values are text, comparing or sorting them directly
''' is textual, so "10" comes before "2".
''' </summary>
Public Class shelf

    Private shelfNumber_value As String
    Private loopNumber_value As String
    Private shelfAddress_value As String
    Private moduleA_value As String
    Private moduleB_value As String
    Private moduleAFirmware_value As String
    Private moduleBFirmware_value As String
    Public Property shelfNumber() As String
        Get
            Return shelfNumber_value
        End Get
        Set(ByVal value As String)
            shelfNumber_value = value
        End Set
    End Property

    Public Property loopNumber() As String
        Get
            Return loopNumber_value
        End Get
        Set(ByVal value As String)
            loopNumber_value = value
        End Set
    End Property

    Public Property shelfAddress() As String
        Get
            Return shelfAddress_value
        End Get
        Set(ByVal value As String)
            shelfAddress_value = value
        End Set
    End Property

    Public Property moduleA() As String
        Get
            Return moduleA_value
        End Get
        Set(ByVal value As String)
            moduleA_value = value
        End Set
    End Property

    Public Property moduleB() As String
        Get
            Return moduleB_value
        End Get
        Set(ByVal value As String)
            moduleB_value = value
        End Set
    End Property

    Public Property moduleAFirmware() As String
        Get
            Return moduleAFirmware_value
        End Get
        Set(ByVal value As String)
            moduleAFirmware_value = value
        End Set
    End Property

    Public Property moduleBFirmware() As String
        Get
            Return moduleBFirmware_value
        End Get
        Set(ByVal value As String)
            moduleBFirmware_value = value
        End Set
    End Property

End Class
