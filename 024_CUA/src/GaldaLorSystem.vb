''' <summary>
''' Holds one storage system's description as plain get/set properties over private backing fields:
''' platform, names, IDs, serial number, partner details, capacities and drive counts. No property
''' validates, derives or links values; each getter returns exactly what was last set, or the type's
''' default. clusterNode is exposed and stored as String, so it reads back the text last assigned,
''' or "False" when it has never been set.
''' </summary>
Public Class GaldaLorSystem

    ''' <summary>
    ''' String fields other than clusterNode start as Nothing, so a caller that calls a String
    ''' method such as Trim on one before it is set gets a NullReferenceException.
    ''' </summary>
    Private platform_value As String
    Private systemName_value As String
    Private systemID_value As String
    Private serialNumber_value As String
    Private DOT_value As String
    ''' <summary>
    ''' This initializer runs only once, at construction; assigning Nothing later makes the getter
    ''' return Nothing, not "False".
    ''' </summary>
    Private clusterNode_value As String = "False"
    Private partnerSystemName_value As String
    Private partnerSystemID_value As String
    ''' <summary>
    ''' Holds whole gigabytes only, unlike currentRawCapacity, which is a Double; the class never
    ''' compares the two, so callers must keep their units consistent.
    ''' </summary>
    Private maxRawCapacity_GB_value As Integer
    Private currentRawCapacity_value As Double
    Private maxDriveCount_value As Integer
    ''' <summary>
    ''' Numeric fields start at 0, so a count that was never set reads the same as a real count of
    ''' zero drives.
    ''' </summary>
    Private currentDriveCount_value As Integer
    ''' <summary>
    ''' Nothing ties this to currentDriveCount or maxDriveCount; for example, 5 unidentified drives
    ''' with a current count of 2 is stored as given.
    ''' </summary>
    Private unidentifiedDriveCount_value As Integer

    Public Property platform() As String
        Get
            Return platform_value
        End Get
        Set(ByVal value As String)
            platform_value = value
        End Set
    End Property

    Public Property systemName() As String
        Get
            Return systemName_value
        End Get
        Set(ByVal value As String)
            systemName_value = value
        End Set
    End Property

    Public Property systemID() As String
        Get
            Return systemID_value
        End Get
        Set(ByVal value As String)
            systemID_value = value
        End Set
    End Property

    Public Property serialNumber() As String
        Get
            Return serialNumber_value
        End Get
        Set(ByVal value As String)
            serialNumber_value = value
        End Set
    End Property

    Public Property DOT() As String
        Get
            Return DOT_value
        End Get
        Set(ByVal value As String)
            DOT_value = value
        End Set
    End Property

    Public Property clusterNode() As String
        Get
            ' Returns the stored text unchanged, so a check against "True" or "False" is a text
            ' comparison made by the caller, not a Boolean test.
            Return clusterNode_value
        End Get
        Set(ByVal value As String)
            ' Any text is kept, such as "yes" or "1", with no conversion to Boolean.
            clusterNode_value = value
        End Set
    End Property

    Public Property partnerSystemName() As String
        Get
            Return partnerSystemName_value
        End Get
        Set(ByVal value As String)
            partnerSystemName_value = value
        End Set
    End Property

    Public Property partnerSystemID() As String
        Get
            Return partnerSystemID_value
        End Get
        Set(ByVal value As String)
            partnerSystemID_value = value
        End Set
    End Property

    Public Property maxRawCapacity_GB() As Integer
        Get
            Return maxRawCapacity_GB_value
        End Get
        Set(ByVal value As Integer)
            maxRawCapacity_GB_value = value
        End Set
    End Property

    Public Property currentRawCapacity() As Double
        Get
            Return currentRawCapacity_value
        End Get
        Set(ByVal value As Double)
            currentRawCapacity_value = value
        End Set
    End Property

    Public Property maxDriveCount() As Integer
        Get
            Return maxDriveCount_value
        End Get
        Set(ByVal value As Integer)
            maxDriveCount_value = value
        End Set
    End Property

    Public Property currentDriveCount() As Integer
        Get
            Return currentDriveCount_value
        End Get
        Set(ByVal value As Integer)
            currentDriveCount_value = value
        End Set
    End Property

    Public Property unidentifiedDriveCount() As Integer
        Get
            Return unidentifiedDriveCount_value
        End Get
        Set(ByVal value As Integer)
            unidentifiedDriveCount_value = value
        End Set
    End Property

End Class
