''' <summary>
''' Utility class for defining a MyPortfolio location.
''' </summary>
''' <remarks></remarks>
Public Class MyPortfolioLocation

    ''' <summary>
    ''' Holds whatever node the constructor or the setter stores, with no check, so it can be
    ''' Nothing if the caller passed Nothing.
    ''' </summary>
    Private mpPortfolioNode As MyPortfolioNode = Nothing

    ''' <summary>
    ''' Constructs a new instance.
    ''' </summary>
    ''' <param name="mpLocation">The <see cref="MyPortfolioNode">MyPortfolioNode</see> that represents the location.</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal mpLocation As MyPortfolioNode)
        ' Goes through the property setter rather than the field, so both ways of setting the
        ' location store the value the same way.
        Me.PorfolioNode = mpLocation
    End Sub

    ''' <summary>
    ''' Gets or sets the <see cref="MyPortfolioNode">MyPortfolioNode</see> that represents the location.
    ''' </summary>
    ''' <value>The <see cref="MyPortfolioNode">MyPortfolioNode</see> that represents the location.</value>
    ''' <remarks></remarks>
    Public Property PorfolioNode() As MyPortfolioNode
        Get
            ' Returns the stored reference itself, so changes made to that node later are seen
            ' through this property.
            Return mpPortfolioNode
        End Get
        Set(ByVal value As MyPortfolioNode)
            mpPortfolioNode = value
        End Set
    End Property

End Class
