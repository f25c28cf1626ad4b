' Class for defining the VTL Model
Public Class VtlModel

    ''' <summary>
    ''' Each field backs exactly one public property below; the setters store values as given, with
    ''' no range or consistency checks, so a maxShelves below minShelves is accepted.
    ''' </summary>
    Dim vtlDesc As String
    Dim vtlControllers As Integer
    Dim vtlPartNum As String
    Dim vtlSlots As Integer
    ''' <summary>
    ''' Held as a whole number, unlike the form's custom ratio, which is a Decimal and can take
    ''' fractional steps such as 2.5.
    ''' </summary>
    Dim vtlMaxCompr As Integer
    Dim vtlMaxFibre As Integer
    ''' <summary>
    ''' No code here ties the two shelf bounds to each other or to maxShelvesPerLoop; any check must
    ''' be made by the caller.
    ''' </summary>
    Dim vtlMinShelves As Integer
    Dim vtlMaxShelves As Integer
    Dim vtlMaxShelvesPerLoop As Integer
    Dim vtlNotes As String
    ''' <summary>
    ''' An identifier carried with the model; the form saves and restores the combo box index
    ''' instead, so a saved portfolio refers to a list position, not to this id.
    ''' </summary>
    Dim vtlId As Integer

    ' Properties for setting and getting values
    Public Property desc() As String
        Get
            Return vtlDesc
        End Get
        Set(ByVal Value As String)
            vtlDesc = Value
        End Set
    End Property

    ''' <summary>
    ''' Zero until set, as are the other numeric properties.
    ''' </summary>
    Public Property controllers() As Integer
        Get
            Return vtlControllers
        End Get
        Set(ByVal Value As Integer)
            vtlControllers = Value
        End Set
    End Property

    Public Property partNum() As String
        Get
            Return vtlPartNum
        End Get
        Set(ByVal Value As String)
            vtlPartNum = Value
        End Set
    End Property

    Public Property slots() As Integer
        Get
            Return vtlSlots
        End Get
        Set(ByVal Value As Integer)
            vtlSlots = Value
        End Set
    End Property

    Public Property maxCompr() As Integer
        Get
            Return vtlMaxCompr
        End Get
        Set(ByVal Value As Integer)
            vtlMaxCompr = Value
        End Set
    End Property

    Public Property maxFibre() As Integer
        Get
            Return vtlMaxFibre
        End Get
        Set(ByVal Value As Integer)
            vtlMaxFibre = Value
        End Set
    End Property

    Public Property minShelves() As Integer
        Get
            Return vtlMinShelves
        End Get
        Set(ByVal value As Integer)
            vtlMinShelves = value
        End Set
    End Property

    Public Property maxShelves() As Integer
        Get
            Return vtlMaxShelves
        End Get
        Set(ByVal value As Integer)
            vtlMaxShelves = value
        End Set
    End Property

    Public Property maxShelvesPerLoop() As Integer
        Get
            Return vtlMaxShelvesPerLoop
        End Get
        Set(ByVal value As Integer)
            vtlMaxShelvesPerLoop = value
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

    Public Property id() As Integer
        Get
            Return vtlId
        End Get
        Set(ByVal Value As Integer)
            vtlId = Value
        End Set
    End Property

End Class
