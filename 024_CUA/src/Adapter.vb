''' <summary>
''' Plain record of one adapter card, all five properties Strings that stay Nothing until set.
''' Setters store the value unchanged, so format and completeness depend entirely on whoever fills
''' the record.
''' </summary>
Public Class adapter
    Private adapterNumber_value As String
    Public Property adapterNumber() As String
        Get
            Return Me.adapterNumber_value
        End Get
        Set(ByVal value As String)
            Me.adapterNumber_value = value
        End Set
    End Property

    ''' <summary>
    ''' Slot address is kept as free text with no parsing of its parts.
    ''' </summary>
    Private slotAddress_value As String
    Public Property slotAddress() As String
        Get
            Return Me.slotAddress_value
        End Get
        Set(ByVal value As String)
            Me.slotAddress_value = value
        End Set
    End Property

    Private adapterName_value As String
    Public Property adapterName() As String
        Get
            Return Me.adapterName_value
        End Get
        Set(ByVal value As String)
            Me.adapterName_value = value
        End Set
    End Property

    Private adapterType_value As String
    Public Property adapterType() As String
        Get
            Return Me.adapterType_value
        End Get
        Set(ByVal value As String)
            Me.adapterType_value = value
        End Set
    End Property

    ''' <summary>
    ''' Port count is held as text, so Integer.Parse on a non-numeric value such as an empty string
    ''' throws before any arithmetic.
    ''' </summary>
    Private adapterPortCount_value As String
    Public Property adapterPortCount() As String
        Get
            Return Me.adapterPortCount_value
        End Get
        Set(ByVal value As String)
            Me.adapterPortCount_value = value
        End Set
    End Property
End Class
