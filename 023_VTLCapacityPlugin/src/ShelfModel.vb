' Class for the shelf type
Public Class ShelfModel

    ''' <summary>
    ''' Plain value holder for one shelf type; each of the four fields backs one property, and the
    ''' setters store values without validation.
    ''' </summary>
    Dim shelfDesc As String
    ''' <summary>
    ''' An Integer count with no lower bound enforced, so zero or negative values are stored as
    ''' given.
    ''' </summary>
    Dim shelfBays As Integer
    Dim shelfPartNum As String
    Dim shelfNotes As String

    ' Properties for getting and setting values
    Public Property desc() As String
        Get
            Return shelfDesc
        End Get
        Set(ByVal Value As String)
            shelfDesc = Value
        End Set
    End Property

    Public Property bays() As Integer
        Get
            Return shelfBays
        End Get
        Set(ByVal Value As Integer)
            shelfBays = Value
        End Set
    End Property

    Public Property partNum() As String
        Get
            Return shelfPartNum
        End Get
        Set(ByVal Value As String)
            shelfPartNum = Value
        End Set
    End Property

    ''' <summary>
    ''' Free text, independent of the other fields.
    ''' </summary>
    Public Property notes() As String
        Get
            Return shelfNotes
        End Get
        Set(ByVal Value As String)
            shelfNotes = Value
        End Set
    End Property

End Class
