' Class for the disk type
Public Class DiskModel

    ''' <summary>
    ''' desc is the text shown in the disk combo box and the key InitData checks, so a disk whose
    ''' desc stays empty is never added to the list.
    ''' </summary>
    Dim diskDesc As String
    ''' <summary>
    ''' InitData sets this from the "size" element, or to 0 when parsing fails; UpdateCapacity uses
    ''' it for group size and capacity.
    ''' </summary>
    Dim diskSize As Decimal
    Dim diskPartNum As String
    ''' <summary>
    ''' UpdateNotes places these notes third in the notes box, after the software notes.
    ''' </summary>
    Dim diskNotes As String

    ' Properties for getting and setting values
    Public Property desc() As String
        Get
            Return diskDesc
        End Get
        Set(ByVal Value As String)
            diskDesc = Value
        End Set
    End Property

    ' Size of one disk in GB
    Public Property size() As Decimal
        Get
            Return diskSize
        End Get
        Set(ByVal Value As Decimal)
            diskSize = Value
        End Set
    End Property

    Public Property partNum() As String
        Get
            Return diskPartNum
        End Get
        Set(ByVal Value As String)
            diskPartNum = Value
        End Set
    End Property

    Public Property notes() As String
        Get
            Return diskNotes
        End Get
        Set(ByVal Value As String)
            diskNotes = Value
        End Set
    End Property

End Class
