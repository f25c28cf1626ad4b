''' <summary>
''' Holds one network type's name, maximum bandwidth and description, each as a property over a
''' private field. No property validates its input, so unset strings stay Nothing and the bandwidth
''' stays 0.
''' </summary>
Public Class modNetworkType
#Region " Constuctors "
    Public Sub New()
        'Default Constuctor
    End Sub
#End Region

#Region " Member Variables "
    Private pcNetworkName As String
    ''' <summary>
    ''' No unit or range is enforced, so any Double, including a negative one, is stored.
    ''' </summary>
    Private pcMaxBandwidth As Double
    Private pcDescription As String
#End Region

#Region " Public Properites "

    Public Property NetworkName() As String
        Get
            Return pcNetworkName
        End Get
        Set(ByVal Value As String)
            pcNetworkName = Value
        End Set
    End Property
    Public Property MaxBandwidth() As Double
        Get
            Return pcMaxBandwidth
        End Get
        Set(ByVal Value As Double)
            pcMaxBandwidth = Value
        End Set
    End Property
    Public Property Description() As String
        Get
            Return pcDescription
        End Get
        Set(ByVal Value As String)
            pcDescription = Value
        End Set
    End Property
#End Region

End Class
