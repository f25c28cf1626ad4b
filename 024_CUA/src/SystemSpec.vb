''' <summary>
''' No constructor runs, so until each property is assigned, slotCount reads 0 and the three strings
''' read Nothing.
''' </summary>
Public Class systemSpec
    Private controllerModel_value As String
    Private slotCount_value As Integer
    Private dualPortHBA_value As String
    Private quadPortHBA_value As String

    ''' <summary>
    ''' Any Integer is stored unchanged, zero or negative included, and nothing here compares it
    ''' with the adapters named.
    ''' </summary>
    Public Property slotCount As Integer
        Get
            Return slotCount_value
        End Get
        Set(value As Integer)
            slotCount_value = value
        End Set
    End Property

    Public Property controllerModel As String
        Get
            Return controllerModel_value
        End Get
        Set(value As String)
            controllerModel_value = value
        End Set
    End Property

    ''' <summary>
    ''' The string setters keep values verbatim, so empty text or Nothing reaches callers unchecked.
    ''' </summary>
    Public Property dualPortHBA As String
        Get
            Return dualPortHBA_value
        End Get
        Set(value As String)
            dualPortHBA_value = value
        End Set
    End Property

    Public Property quadPortHBA As String
        Get
            Return quadPortHBA_value
        End Get
        Set(value As String)
            quadPortHBA_value = value
        End Set
    End Property
End Class
