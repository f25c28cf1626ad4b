''' <summary>
''' An appointment. Its date and reminder flag are kept in data children, which the factory
''' updates in place on loading.
''' </summary>
Public Class MyPortfolioAppointment
    Inherits MyPortfolioNode

    ''' <summary>
    ''' The node types of the two data children; DateTime and RemindMe find their child by these
    ''' strings.
    ''' </summary>
    Friend Const strTypeDateTime As String = "appointment.dateTime"
    Friend Const strTypeRemindMe As String = "appointment.remindMe"

    Public Sub New(ByVal nodeParent As MyPortfolioNode)
        MyBase.New(nodeParent)
        ImageIndex = SynergyImages.MyPortfolioImage.Appointment
        SelectedImageIndex = ImageIndex
        Dim dtNow As Date = Date.Now
        ' The date child stores Date.ToBinary text, which keeps the ticks and Kind for an exact
        ' round trip, while the label shows ToString. For example, a new appointment starts at the
        ' moment it is created, and Remind Me starts as "False".
        createDataNode(strTypeDateTime, SynergyImages.MyPortfolioImage.Appointment, "Date", dtNow.ToString(), dtNow.ToBinary().ToString())
        createDataNode(strTypeRemindMe, SynergyImages.MyPortfolioImage.Appointment, "Remind Me", False.ToString())
    End Sub

    Friend Overrides ReadOnly Property XmlTagName() As String
        Get
            Return "Appointment"
        End Get
    End Property

    Public Property DateTime() As Date
        Get
            ' Long.Parse throws on text that is not a number, so the child's data must be the
            ' ToBinary text written by the constructor or the setter.
            Return Date.FromBinary(Long.Parse(CStr(GetChildNodeData(strTypeDateTime))))
        End Get
        Set(ByVal value As Date)
            SetChildNodeData(strTypeDateTime, value.ToBinary().ToString(), "Date", value.ToString())
        End Set
    End Property

    Public Property RemindMe() As Boolean
        Get
            ' Boolean.Parse accepts the "True" or "False" text that Boolean.ToString writes.
            Return Boolean.Parse(CStr(GetChildNodeData(strTypeRemindMe)))
        End Get
        Set(ByVal value As Boolean)
            SetChildNodeData(strTypeRemindMe, value.ToString(), "Remind Me", value.ToString())
        End Set
    End Property

    Public Overrides ReadOnly Property isValidParent(ByVal parentNode As MyPortfolioNode) As Boolean
        Get
            Return TypeOf parentNode Is MyPortfolioRoot OrElse TypeOf parentNode Is MyPortfolioFolder OrElse TypeOf parentNode Is MyPortfolioSolution
        End Get
    End Property

End Class
