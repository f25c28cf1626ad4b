Imports System.Management

''' <summary>
''' Derives identifiers for licensing from WMI through System.Management, caching each one in
''' the single shared instance after its first computation. The computer identifier takes the
''' first non-empty value from a fixed list of BIOS, baseboard and processor properties. The
''' drive identifier follows WMI association classes from logical disk C: to its partition, then
''' to its physical drive, and reports that drive's model and serial number. These are joined
''' with the Windows domain and user name into one lowercase licensing string, so a change in
''' any part, or a different user, gives a different value.
''' </summary>
Public Class SystemInfo
    Private Sub New()

    End Sub

    ''' <summary>
    ''' The property is declared without a type, so it returns Object and callers need a cast or
    ''' late binding to reach the members; creation is serialized on objLock.
    ''' </summary>
    Public Shared ReadOnly Property Instance
        Get
            SyncLock objLock
                If (siInstance Is Nothing) Then
                    siInstance = New SystemInfo()
                End If

                Return siInstance
            End SyncLock
        End Get
    End Property

    Private Shared siInstance As SystemInfo = Nothing
    Private Shared objLock As New Object
    ''' <summary>
    ''' Nothing means the value has not been computed yet; an empty result is cached as well, so
    ''' a failed lookup is not retried for the life of the process.
    ''' </summary>
    Private strComputerId As String = Nothing
    Private strHardDriveId As String = Nothing
    Private strLicensingId As String = Nothing
    Private strUserId As String = Nothing

    ''' <summary>
    ''' Each source is queried only when the previous one produced an empty string. Because
    ''' every returned object is appended, a machine with two processors whose ids are "A" and
    ''' "B" yields "A+++B". If all five sources are empty, the result is an empty string.
    ''' </summary>
    Public ReadOnly Property ComputerId
        Get
            SyncLock objLock
                If (strComputerId Is Nothing) Then
                    strComputerId = getObjectItemValue("Win32_BIOS", "SerialNumber", True)
                    If (strComputerId.Length <= 0) Then
                        strComputerId = getObjectItemValue("Win32_BaseBoard", "SerialNumber", True)
                        If (strComputerId.Length <= 0) Then
                            strComputerId = getObjectItemValue("Win32_Processor", "ProcessorId", True)
                            If (strComputerId.Length <= 0) Then
                                strComputerId = getObjectItemValue("Win32_BaseBoard", "Product", True)
                                If (strComputerId.Length <= 0) Then
                                    strComputerId = getObjectItemValue("Win32_Processor", "Name", True)
                                End If
                            End If
                        End If
                    End If
                End If

                Return strComputerId
            End SyncLock
        End Get
    End Property

    Public ReadOnly Property HardDriveId
        Get
            If (strHardDriveId Is Nothing) Then
                strHardDriveId = getHardDriveId()
            End If

            Return strHardDriveId
        End Get
    End Property

    Public ReadOnly Property UserId
        Get
            If (strUserId Is Nothing) Then
                strUserId = Environment.UserDomainName() + "\" + Environment.UserName()
            End If

            Return strUserId
        End Get
    End Property

    Public ReadOnly Property LicensingId
        Get
            If (strLicensingId Is Nothing) Then
                ' For example, ComputerId "ABC", HardDriveId "ModelX+++SN1" and UserId
                ' "DOM\Bob" give "abc\modelx+++sn1\dom\bob"; the user part carries its own
                ' backslash, so the string has four backslash-separated fields.
                strLicensingId = String.Format("{0}\{1}\{2}", ComputerId, HardDriveId, UserId).ToLower()
            End If

            Return strLicensingId
        End Get
    End Property

    ''' <summary>
    ''' Builds a WQL query such as "select SerialNumber from Win32_BIOS" and joins every
    ''' non-empty value from every returned object with "+++". Setting bAppendAll to False only
    ''' stops after the first non-empty property of each object, not after the first object.
    ''' Returns an empty string when nothing matches.
    ''' </summary>
    Public Function getObjectItemValue(ByVal strKey As String, ByVal strItem As String, ByVal bAppendAll As Boolean) As String
        Dim strValue As String = String.Empty
        Dim strSelection As String = String.Format("select {0} from {1}", strItem, strKey)
        Dim query = New ManagementObjectSearcher(strSelection)
        Dim queryCollection As ManagementObjectCollection
        Try
            queryCollection = query.Get()
        Catch ex As NotImplementedException
            ' WMI is not implemented under Mono: there the machine id stands for the BIOS
            ' serial number, and the other sources give nothing.
            Return If(strKey = "Win32_BIOS" AndAlso IO.File.Exists("/etc/machine-id"), IO.File.ReadAllText("/etc/machine-id").Trim(), String.Empty)
        End Try
        If (Not queryCollection Is Nothing) Then
            Dim mo As ManagementObject
            Dim propData As PropertyData
            Dim objStr As String
            For Each mo In queryCollection
                For Each propData In mo.Properties
                    objStr = getPropertyValue(propData)
                    If (objStr.Length > 0) Then
                        If (strValue.Length > 0) Then
                            strValue &= "+++"
                        End If
                        strValue &= objStr
                        If (bAppendAll = False) Then Exit For
                    End If
                Next
            Next
        End If

        Return strValue
    End Function

    Private Function getHardDriveId() As String
        Dim strValue As String = String.Empty
        ' The drive holding C: is the one identified; if C: cannot be traced to a partition,
        ' the result is an empty string.
        Dim strPartitionId As String
        Try
            strPartitionId = getPartitionDeviceId("C:")
        Catch ex As NotImplementedException
            Return getSysBlockDriveId()
        End Try
        If (strPartitionId.Length > 0) Then
            Dim strPhysicalDrive As String = getPhysicalDriveId(strPartitionId)
            ' Association references store the drive DeviceID with escaped, doubled
            ' backslashes, while Win32_DiskDrive reports it with single ones, so both the raw
            ' and the collapsed forms are tried in the match below.
            Dim strAltDeviceId As String = fixBackSlashes(strPhysicalDrive)
            ' Only match "DeviceID" property. Problem with "PNPDeviceID" property is that
            'backslashes are either "\" or "\\" apparently at random.
            If (strPhysicalDrive.Length > 0) Then
                Dim strSelection As String = "select * from Win32_DiskDrive"
                Dim queryDrives = New ManagementObjectSearcher(strSelection)
                Dim queryCollection As ManagementObjectCollection = queryDrives.Get()
                If (Not queryCollection Is Nothing) Then
                    Dim mo As ManagementObject
                    Dim strDevice, strModel, strSerialNumber As String
                    For Each mo In queryCollection
                        strDevice = getPropertyValue(mo.Properties, "DeviceID")
                        If (strDevice = strPhysicalDrive Or strDevice = strAltDeviceId) Then
                            strModel = getPropertyValue(mo.Properties, "Model")
                            strSerialNumber = getPropertyValue(mo.Properties, "SerialNumber")
                            ' When the drive reports no serial number, TotalSectors is used
                            ' instead, giving a value shaped like "ModelX+++500103450".
                            If (strSerialNumber.Length <= 0) Then
                                strSerialNumber = getPropertyValue(mo.Properties, "TotalSectors")
                            End If
                            strValue = String.Format("{0}+++{1}", strModel, strSerialNumber)

                            Exit For
                        End If
                    Next
                End If
            End If
        End If

        Return strValue
    End Function

    ''' <summary>
    ''' WMI is not implemented under Mono: there the first disk under /sys/block gives the same
    ''' "model+++serial" shape, with its name for a missing model and its size in sectors for a
    ''' missing serial number.
    ''' </summary>
    Private Function getSysBlockDriveId() As String
        Dim arrDisks() As String = If(IO.Directory.Exists("/sys/block"), IO.Directory.GetDirectories("/sys/block"), New String() {})
        For Each strDisk As String In arrDisks.Where(Function(d) Not IO.Path.GetFileName(d) Like "loop*" AndAlso Not IO.Path.GetFileName(d) Like "*ram*").OrderBy(Function(d) d)
            Dim strModel As String = If(IO.File.Exists(strDisk & "/device/model"), IO.File.ReadAllText(strDisk & "/device/model").Trim(), IO.Path.GetFileName(strDisk))
            Dim strSerial As String = If(IO.File.Exists(strDisk & "/device/serial"), IO.File.ReadAllText(strDisk & "/device/serial").Trim(), IO.File.ReadAllText(strDisk & "/size").Trim())
            Return String.Format("{0}+++{1}", strModel, strSerial)
        Next
        Return String.Empty
    End Function

    Private Function getPartitionDeviceId(ByVal strDiskId As String) As String
        Dim strAntCheck As String = "Win32_DiskPartition.DeviceID="""
        Dim strDepCheck As String = String.Format("Win32_LogicalDisk.DeviceID=""{0}""", strDiskId)
        Return getDeviceTreeParentId("Win32_LogicalDiskToPartition", strAntCheck, strDepCheck)
    End Function

    Private Function getPhysicalDriveId(ByVal strPartitionId As String) As String
        Dim strAntCheck As String = "Win32_DiskDrive.DeviceID="""
        Dim strDepCheck As String = String.Format("Win32_DiskPartition.DeviceID=""{0}""", strPartitionId)
        Return getDeviceTreeParentId("Win32_DiskDriveToDiskPartition", strAntCheck, strDepCheck)
    End Function

    ''' <summary>
    ''' Scans every instance of the association class strKey and picks the first whose Dependent
    ''' reference ends with strDepCheck. It returns the quoted key value that follows
    ''' strAntCheck in that row's Antecedent reference, or an empty string when no row matches.
    ''' </summary>
    Private Function getDeviceTreeParentId(ByVal strKey As String, ByVal strAntCheck As String,
                                            ByVal strDepCheck As String) As String
        Dim strValue As String = String.Empty
        Dim strSelection As String = String.Format("select * from {0}", strKey)
        Dim query = New ManagementObjectSearcher(strSelection)
        Dim queryCollection As ManagementObjectCollection = query.Get()
        If (Not queryCollection Is Nothing) Then
            Dim mo As ManagementObject
            Dim posAnt, posEnd As Integer
            Dim strDep, strAnt As String
            For Each mo In queryCollection
                strDep = getPropertyValue(mo.Properties, "Dependent")
                If (strDep.EndsWith(strDepCheck)) Then
                    strAnt = getPropertyValue(mo.Properties, "Antecedent")
                    posAnt = strAnt.IndexOf(strAntCheck)
                    If (posAnt > 0) Then
                        posAnt = posAnt + strAntCheck.Length
                        ' The length excludes the closing quote: for an Antecedent ending in
                        ' Win32_DiskPartition.DeviceID="Disk #0, Partition 1", posAnt lands
                        ' just after the opening quote and the result is Disk #0, Partition 1,
                        ' which getPhysicalDriveId then matches against the next association's
                        ' Dependent.
                        posEnd = strAnt.Length - posAnt - 1
                        strValue = strAnt.Substring(posAnt, posEnd)
                        Exit For
                    End If
                End If
            Next
        End If

        Return strValue
    End Function

    ''' <summary>
    ''' Scalar values are converted with ToString and trimmed, so a whitespace-only serial
    ''' counts as empty and lets ComputerId move on to its next source; a missing value yields
    ''' an empty string, never Nothing.
    ''' </summary>
    Private Function getPropertyValue(ByVal propData As PropertyData) As String
        Dim strValue As String = String.Empty
        If (Not propData Is Nothing) Then
            If (Not propData.Value Is Nothing) Then
                If (TypeOf (propData.Value) Is String()) Then
                    Dim strArr As String() = CType(propData.Value, String())
                ElseIf (TypeOf (propData.Value) Is UInt16()) Then
                    Dim intArr As UInt16() = CType(propData.Value, UInt16())
                Else
                    strValue = propData.Value.ToString().Trim()
                End If
            End If
        End If

        Return strValue
    End Function

    ''' <summary>
    ''' Looking up a property the class does not have throws an exception, and the catch turns
    ''' that into an empty string, the same result as a property with no value.
    ''' </summary>
    Private Function getPropertyValue(ByVal propColl As PropertyDataCollection, ByVal strItemName As String) As String
        Dim strValue As String = String.Empty
        If (Not propColl Is Nothing) Then
            Dim propData As PropertyData = Nothing
            Try
                propData = propColl.Item(strItemName)
            Catch ex As Exception
                propData = Nothing
            End Try
            strValue = getPropertyValue(propData)
        End If

        Return strValue
    End Function

    ''' <summary>
    ''' Collapses each doubled backslash to one, resuming the search just past the kept
    ''' character; the escaped form \\\\.\\PHYSICALDRIVE0 becomes \\.\PHYSICALDRIVE0 after trims
    ''' at positions 0, 1 and 3.
    ''' </summary>
    Private Function fixBackSlashes(ByVal strSource As String) As String
        Dim strValue As String = strSource
        Dim pos As Integer = strValue.IndexOf("\\")

        While pos >= 0
            strValue = strValue.Substring(0, pos) + strValue.Substring(pos + 1)
            pos = strValue.IndexOf("\\", pos + 1)
        End While

        Return strValue
    End Function
End Class
