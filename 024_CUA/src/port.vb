''' <summary>
''' Describes one adapter port with text properties and an integer portShelfCount. frmCUA.addShelf
''' reaches port objects through its testPorts collection and adds 1 to portShelfCount for both the
''' A and B port of every shelf it places. No setter here checks its value.
''' </summary>
Public Class port

    Private portNumber_value As String
    Private adapterNumber_value As String
    Private portName_value As String
    Private portAddress_value As String
    Private portStatus_value As String
    Private portText_value As String
    Private portShelfCount_value As Integer

    Public Property portNumber() As String
        Get
            Return portNumber_value
        End Get
        Set(ByVal value As String)
            portNumber_value = value
        End Set
    End Property
    Public Property adapterNumber() As String
        Get
            Return adapterNumber_value
        End Get
        Set(ByVal value As String)
            adapterNumber_value = value
        End Set
    End Property

    Public Property portName() As String
        Get
            Return portName_value
        End Get
        Set(ByVal value As String)
            portName_value = value
        End Set
    End Property

    Public Property portAddress() As String
        Get
            Return portAddress_value
        End Get
        Set(ByVal value As String)
            portAddress_value = value
        End Set
    End Property

    Public Property portStatus() As String
        Get
            Return portStatus_value
        End Get
        Set(ByVal value As String)
            portStatus_value = value
        End Set
    End Property

    Public Property portText() As String
        Get
            Return portText_value
        End Get
        Set(ByVal value As String)
            portText_value = value
        End Set
    End Property

    Public Property portShelfCount() As Integer
        Get
            Return portShelfCount_value
        End Get
        Set(ByVal value As Integer)
            portShelfCount_value = value
        End Set
    End Property


End Class
