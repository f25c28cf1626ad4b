''' <summary>
''' Holds a slot's number and address as two text properties with no logic.
''' </summary>
Public Class slot

    Private slotNumber_value As String
    Private slotAddress_value As String
    Public Property slotNumber() As String
        Get
            Return slotNumber_value
        End Get
        Set(ByVal value As String)
            slotNumber_value = value
        End Set
    End Property

    Public Property slotAddress() As String
        Get
            Return slotAddress_value
        End Get
        Set(ByVal value As String)
            slotAddress_value = value
        End Set
    End Property
End Class
