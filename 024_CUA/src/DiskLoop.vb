''' <summary>
''' Plain record of one disk loop: four port fields held as text, two numeric counters and a drive
''' type, each a simple get/set over a private field.
''' </summary>
Public Class diskLoop
    Private loopNumber_value As String
    Public Property loopNumber() As String
        Get
            Return Me.loopNumber_value
        End Get
        Set(ByVal value As String)
            Me.loopNumber_value = value
        End Set
    End Property

    ''' <summary>
    ''' Ports A to D are four separate properties rather than a collection, so code that walks the
    ''' ports must name each one, and any unassigned port reads as Nothing.
    ''' </summary>
    Private AportNumber_value As String
    Public Property AportNumber() As String
        Get
            Return Me.AportNumber_value
        End Get
        Set(ByVal value As String)
            Me.AportNumber_value = value
        End Set
    End Property

    Private BportNumber_value As String
    Public Property BportNumber() As String
        Get
            Return Me.BportNumber_value
        End Get
        Set(ByVal value As String)
            Me.BportNumber_value = value
        End Set
    End Property

    Private CportNumber_value As String
    Public Property CportNumber() As String
        Get
            Return Me.CportNumber_value
        End Get
        Set(ByVal value As String)
            Me.CportNumber_value = value
        End Set
    End Property

    Private DportNumber_value As String
    Public Property DportNumber() As String
        Get
            Return Me.DportNumber_value
        End Get
        Set(ByVal value As String)
            Me.DportNumber_value = value
        End Set
    End Property

    ''' <summary>
    ''' Integer field, so an unset speed reads as 0, the same as a loop explicitly set to speed 0.
    ''' </summary>
    Private loopSpeed_value As Integer
    Public Property loopSpeed() As Integer
        Get
            Return Me.loopSpeed_value
        End Get
        Set(ByVal value As Integer)
            Me.loopSpeed_value = value
        End Set
    End Property

    ''' <summary>
    ''' Set independently of any drive records; nothing here keeps it in step with the shelf numbers
    ''' on the drives of this loop.
    ''' </summary>
    Private loopShelfCount_value As Integer
    Public Property loopShelfCount() As Integer
        Get
            Return Me.loopShelfCount_value
        End Get
        Set(ByVal value As Integer)
            Me.loopShelfCount_value = value
        End Set
    End Property

    ''' <summary>
    ''' Single drive type per loop, stored as text with no check against the drives on the loop.
    ''' </summary>
    Private driveType_value As String
    Public Property driveType() As String
        Get
            Return Me.driveType_value
        End Get
        Set(ByVal value As String)
            Me.driveType_value = value
        End Set
    End Property

End Class
