Imports InteractiveStudios.QlmLicenseLib
Imports System.IO
Imports System.Text
Imports System.Net
Imports System.Net.NetworkInformation

Imports com.galdalor.pelnevan.synergy.common
Imports com.galdalor.pelnevan.synergy.bootstrap
Imports com.galdalor.pelnevan.synergy.metrics

''' <summary>
''' the global licensing manager object
''' if only user has a valid license can use the Synergy Product
''' </summary>
''' <remarks></remarks>
Public Class LicenseManager

    ''' <summary>
    ''' Initialize the License
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Function initLicensing(ByVal strGUID As String) As Boolean

        Try
            Dim release As New QlmLicense()

        Catch ex As Exception
            MessageBox.Show("A problem occurred starting the License Manager.  This is most likely caused by running GaldaLor Synergy on a 64-bit operating system.  Please contact technical support for help.", "Incompatible DLL detected", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

        LicenseManager.synergyGUID = "{" + strGUID + "}"
        Dim licMger As LicenseManager = LicenseManager.getInstance

        Return True
    End Function

    '  shared data
    Friend Const QLMVersion As String = "4.0.0"
    Private Const LicenseFileName As String = "galdalor.lic"

    Private Const QLMWebService As String = "http://www.licensing-host.example/qlm/qlmservice.asmx" 'deploy URL
    Private Const QLMDevWebService As String = "http://203.0.113.19/qlm/qlmservice.asmx"

    Friend Const QLMWebCommunicationEncryptionKey As String = "{COMMUNICATION-ENCRYPTION-KEY}"

    Friend Const synergyProductID As Int32 = 1
    Friend Const synergyProductName As String = "GaldaLor Synergy"
    Friend Const synergyEncryptionKey As String = "PRODUCT-ENCRYPTION-KEY"

    Private Const features As String = "0:1:Core"

    Private QLMWSUrl As String

    '  prodcut identification data
    Private Shared synergyGUID As String = String.Empty
    Private Shared activationKey As String = String.Empty


    ' registered products
    Private products As DataTable

    ' License file stuff
    Private computerID As String
    Private computerIDStr As String
    Private licenses As Dictionary(Of String, ProductLicenseInfo)
    Private licenseKeys As ArrayList
    Private licenseUserName As String
    Private licenseUserFullName As String 'the user full name who bought license
    Private licenseCompany As String
    Private licenseUserEmail As String 'the user email who bought license
    Private LicenseFilePath As String

    ' Version information
    Private synergyProductVersion As Version

#Region "properties Region"

    Private Shared instance As LicenseManager = Nothing
    Private Shared objLock As New Object()

    Friend Shared ReadOnly Property GUID()
        Get
            Return LicenseManager.synergyGUID
        End Get
    End Property

    ''' <summary>
    ''' singleton function getInstance
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function getInstance() As LicenseManager

        SyncLock objLock
            If (instance Is Nothing) Then
                instance = New LicenseManager()
            End If
        End SyncLock

        Return instance
    End Function

    ''' <summary>
    ''' constructor
    ''' set the license directly and make it loaded
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub New()

        Dim settings As SynergySettings = SynergySettings.Instance

        '  set up default values for this user
        Me.licenseUserName = Environment.UserDomainName + "\" + Environment.UserName
        Me.licenseUserFullName = CStr(settings.getValue("Licensing", "LicenseFullName", Nothing))
        Me.licenseCompany = CStr(settings.getValue("Licensing", "LicenseCompany", Nothing))
        Me.licenseUserEmail = CStr(settings.getValue("Licensing", "LicenseUserEmail", Nothing))

        Me.synergyProductVersion = AssemblyUtil.Instance.getSynergyFrameworkVersion()
        Me.LicenseFilePath = settings.LicenseDirectory

        '  generate computer-id.  This is stored as an instance property, and doesn't change in
        '  the lifetime of this license object
        Me.computerID = getComputerID(Me.computerIDStr)

        ' Create Dictionary containing license info for all valid license
        licenses = New Dictionary(Of String, ProductLicenseInfo)

        '  create a readonly dataset to load the embedded prduct xml metadata
        Dim ds As New ProductDataSet

        Me.products = ds.Tables.Item("Products")

        ' add Synergy core product into the product list
        addProduct(synergyProductID, synergyProductName, Me.synergyProductVersion, synergyEncryptionKey, LicenseManager.GUID, features)

        ' Read license keys from local disk and read from the server if need (for refresh or add case)
        LoadLicenseKeysFromLocalDisk()

        QLMWSUrl = getQLMWebServiceURL()
    End Sub

#End Region


    Public Function formatLicenseKey(ByVal strLicenseKey As String) As String
        Return IsLicense.FormatLicenseKey(strLicenseKey)
    End Function

#Region "product register/unregister"

    ''' <summary>
    ''' Register Product.  Need to register a product (via GUID) before anyone can use the product.
    ''' </summary>
    ''' <param name="productid">string</param>
    ''' <param name="productname">string like 'SolveIT.Browser'</param>
    ''' <param name="productVersion">Version</param>
    ''' <param name="key">string like 'ABC1000000000-d37fbaef-9c98-466b-b73a-c95a7079dc47'</param>
    ''' <param name="guid">string</param>
    ''' <param name="features"></param>
    ''' <returns>string</returns>
    ''' <remarks></remarks>
    Public Function addProduct(ByVal productid As String, ByVal productname As String, ByVal productVersion As Version, ByVal key As String, ByVal guid As String, ByVal features As String) As String

        Dim row As ProductDataSet.ProductsRow = CType(products.NewRow, ProductDataSet.ProductsRow)
        Dim existrows() As DataRow = products.Select("GUID='" + guid + "'")

        If existrows.Length > 0 Then
            row = CType(existrows.GetValue(0), ProductDataSet.ProductsRow)
            If (row.ID = productid And row.ProductName = productname And row.Major = productVersion.Major) Then
                Dim strValue As String = row.Item("Features")
                If Not (strValue = features Or strValue.StartsWith(features + ";") Or strValue.EndsWith(";" + features) Or strValue.IndexOf(";" + features + ";") >= 0) Then
                    features = strValue + ";" + features
                    row.Item("Features") = features
                End If
            Else
                Return "An identical GUID is already registered!"
            End If
        Else
            row.Item("ID") = productid
            row.Item("ProductName") = productname
            row.Item("Major") = productVersion.Major
            row.Item("Minor") = 0
            row.Item("Key") = key
            row.Item("GUID") = guid
            row.Item("Features") = features
            products.Rows.Add(row)
        End If
        Return ""
    End Function
#End Region

#Region "Activation and Deactivation and Helper"
    ''' <summary>
    ''' check whether the Synergy core product is activated
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Function isSynergyActivated() As Boolean

        Dim coreKey As String = String.Empty

        Dim qlm As New QlmLicense()
        Return qlm.ReadKeys(LicenseManager.activationKey, coreKey)
    End Function

    ''' <summary>
    ''' deactivate the Synergy product
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Sub deleteKeys()

        Dim qlm As New QlmLicense()
        qlm.DeleteKeys()
        Dim log As SynergyMetricsLog = SynergyMetricsLog.Instance
        log.log("com.galdalor.pelnevan.synergy.SynergyApp", 103, 0, LicenseManager.activationKey)
    End Sub

#End Region

#Region "license key manager part"

    ''' <summary>
    ''' add a new valid licnese into the manager
    ''' </summary>
    ''' <param name="licenseKey"></param>
    ''' <remarks></remarks>
    Public Function AddLicense(ByVal licenseKey As String)

        licenseKey = licenseKey.Trim()
        Dim tmpResponse As String = ""


        '  don't add a license twice
        If Not Me.licenses.ContainsKey(licenseKey) Then

            '  load license information (i.e. is the license valid or expired?  How many days is it good for?)
            Dim licensestatus As ProductLicenseInfo = Nothing
            loadLicenseInfo(licenseKey, licensestatus, tmpResponse)

            If InStr(tmpResponse, "is invalid.") = 0 Then
                If Not licensestatus.isKeyExpired Then
                    '  only add license if it's not expired.  
                    licenses.Add(licensestatus.licenseKey, licensestatus)
                    If Not licenseKeys.Contains(licensestatus.licenseKey) Then
                        licenseKeys.Add(licensestatus.licenseKey)
                    End If
                    Dim log As SynergyMetricsLog = SynergyMetricsLog.Instance
                    log.log("com.galdalor.pelnevan.synergy.SynergyApp", 112, 0, licenseKey)

                Else
                    tmpResponse = My.Resources.ERR_LICENSE_EXPIRED '"This license has expired and will not be added."
                End If
            End If
        Else
            tmpResponse = My.Resources.ERR_LICENSE_EXISTS '"This license has already been added."
        End If
        Return tmpResponse
    End Function

    ''' <summary>
    ''' check if the the license key already added or not
    ''' </summary>
    ''' <param name="licenseKey"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function isKeyExists(ByVal licenseKey As String)

        Return licenses.ContainsKey(licenseKey)
    End Function

    ''' <summary>
    ''' return the synergy core Non-expired license info
    '''  note that this implementation assumes the licensing mechanism remains the same as today's.
    ''' </summary>
    ''' <returns>the current user dialog query to get the status of the licensekey of a feature</returns>
    ''' <remarks></remarks>
    Public Function getSynergyCoreLicense() As ProductLicenseInfo

        Dim coreKeyList As ArrayList = DirectCast(getProductLicenseKeys(LicenseManager.GUID, False), ArrayList)
        Dim daysLeft As Integer = 0
        Dim licenseInfo As New ProductLicenseInfo

        '  if the current user has at least 1 unexpired core key
        If coreKeyList.Count > 0 Then
            For Each l As String In coreKeyList
                If licenses.Item(l).isPermanentKey = True Then
                    licenseInfo = licenses.Item(l)
                    Exit For
                End If

                If (licenseInfo.licenseKey Is Nothing) Or (daysLeft < licenses.Item(l).daysLeft) Then
                    licenseInfo = licenses.Item(l)
                    daysLeft = licenseInfo.daysLeft
                End If
            Next
        End If

        Return licenseInfo
    End Function

    ''' <summary>
    ''' load all the valid Synergy Products Name and Verion from the internet
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub load_products()

        Dim response As String = ""
        Dim output As String = String.Empty
        Dim errMsg As String = ""
        Dim ds As New DataSet
        Dim qlm As New QlmLicense
        qlm.CommunicationEncryptionKey = QLMWebCommunicationEncryptionKey
        qlm.DownloadProducts(QLMWSUrl, System.DateTime.Today, response, errMsg)

        Dim sr As New System.IO.StringReader(response)
        ds.ReadXml(sr)

        Dim dt As DataTable
        For Each dt In ds.Tables
            dt.EndLoadData()
        Next

        products = ds.Tables.Item("Table")
    End Sub

    ''' <summary>
    ''' loads the license information.  
    ''' </summary>
    ''' <param name="licenseKey"></param>
    ''' <param name="license_info">out</param>
    ''' <param name="response">out</param>
    ''' <remarks></remarks>
    Private Sub loadLicenseInfo(ByVal licenseKey As String, ByRef license_info As ProductLicenseInfo, ByRef response As String)
        Dim rowProductID As String = ""
        Dim rowProductName As String = ""
        Dim rowMajor As String = ""
        Dim rowMinor As String = ""
        Dim rowKey As String = ""
        Dim rowGUID As String = ""
        Dim rowFeatures As String = ""

        Dim hasFeature As Boolean

        Dim qlm As New QlmLicense

        licenseKey = licenseKey.Trim()

        '  1. LOAD LICENSE INFORMATION
        For Each row As DataRow In products.Rows()
            rowProductID = row.Item("ID")
            rowProductName = row.Item("ProductName")
            rowMajor = row.Item("Major")
            rowMinor = row.Item("Minor")
            rowKey = row.Item("Key")
            rowGUID = row.Item("GUID")
            rowFeatures = CStr(row.Item("Features")).Trim

            '  create the product (IsLicense) object to validate the license against
            qlm.DefineProduct(CType(rowProductID, Integer), rowProductName, rowMajor, rowMinor, rowKey, rowGUID)

            '  now the product is loaded--validate against the given license
            response = qlm.ValidateLicenseEx(licenseKey, Me.computerID)
            If InStr(response, "is invalid.") Or InStr(response, "does not correspond to the correct product.") Then
                response = String.Format(My.Resources.ERR_LICENSE_INVALID, "001", response)
                Continue For
            ElseIf InStr(response, "does not correspond to your computer.") Then
                response = String.Format(My.Resources.ERR_LICENSE_INVALID, "002", response)
                Continue For
            End If

            '  if the license is good, export the metadata about the license (like how many days is it valid for)
            Dim intStatus As Integer = CType(qlm.GetStatus(), Integer)

            ' Build License information from validated license instance
            license_info.productName = rowProductName
            license_info.daysLeft = qlm.DaysLeft
            license_info.expireDay = qlm.ExpiryDate
            license_info.productID = rowProductID
            license_info.encryptKey = rowKey
            license_info.GUID = rowGUID
            license_info.licenseKey = licenseKey
            license_info.majorVersion = rowMajor
            license_info.minorVersion = rowMinor

            If rowFeatures.Length > 0 Then
                Dim strFeatureList As String() = rowFeatures.Split(";")

                '  this is a list of all of the above strings, but valid for the given user
                Dim strHasFeatureList As New StringBuilder

                '  loop through and only add those that are valid for this user
                For Each strFeature As String In strFeatureList
                    If strFeature.Length > 0 Then
                        Dim strFeatureName() As String = strFeature.Split(":")
                        hasFeature = qlm.IsFeatureEnabled(Integer.Parse(strFeatureName(0)), Integer.Parse(strFeatureName(1)))
                        If hasFeature Then
                            If strHasFeatureList.Length = 0 Then
                                strHasFeatureList.Append(strFeature)
                            Else
                                strHasFeatureList.Append(";" + strFeature)
                            End If
                        End If
                    End If
                Next

                ' Save the Features to License object
                license_info.features = strHasFeatureList.ToString()

            End If

            '  now set license information in the license_info object that is returned to the caller of this function
            If IsTrue(intStatus, 2) Then
                license_info.isPermanentKey = True
                license_info.isKeyExpired = False
            Else
                license_info.isPermanentKey = False
                If IsTrue(intStatus, 64) Then
                    license_info.isKeyExpired = True
                Else
                    license_info.isKeyExpired = False
                End If
            End If
            Exit For
        Next
    End Sub

    ''' <summary>
    ''' get the physical address of the preferred network interface
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Shared Function getComputerMacAddress() As String

        Dim nic As NetworkInterface
        Dim placeHolder As NetworkInterface
        Dim mgtVpnPlaceHolder As NetworkInterface
        Dim counter As Integer
        Dim length As Integer
        Dim networkInterfaceTypeList As NetworkInterfaceType() = { _
            NetworkInterfaceType.GigabitEthernet, _
            NetworkInterfaceType.FastEthernetT, _
            NetworkInterfaceType.Ethernet, _
            NetworkInterfaceType.FastEthernetFx, _
            NetworkInterfaceType.Fddi, _
            NetworkInterfaceType.Ethernet3Megabit, _
            NetworkInterfaceType.TokenRing, _
            NetworkInterfaceType.Wireless80211}

        Dim physAddress As String

        Dim settings As SynergySettings = SynergySettings.Instance
        Dim strPhysAddress As String = CStr(settings.getValue("Licensing", "LicenseMacAddress", ""))

        '  The VPN provider may muck with the order of the NIC's, but the first VPN
        '  is going to be after all of the other NICs found by the original call
        Dim nics As NetworkInterface() = NetworkInterface.GetAllNetworkInterfaces()

        length = networkInterfaceTypeList.Length
        placeHolder = Nothing
        mgtVpnPlaceHolder = Nothing
        nic = Nothing
        physAddress = String.Empty

        For Each net As NetworkInterface In nics

            Dim physAddressTemp As String = net.GetPhysicalAddress().ToString

            If Not strPhysAddress Is Nothing AndAlso strPhysAddress.Length > 0 Then
                If strPhysAddress = physAddressTemp Then
                    nic = net
                    Exit For
                End If
            End If
            If placeHolder Is Nothing Then
                placeHolder = net
            End If

            Dim strTemp As String = net.Description.ToUpper

            '  if it's a VPN we need a physical address that is not lost when the VPN 
            '  disengages.
            If ((strTemp.IndexOf("VPN") >= 0) Or (strTemp.IndexOf("VIRTUAL ADAPTER") >= 0)) Then
                If mgtVpnPlaceHolder Is Nothing Then
                    mgtVpnPlaceHolder = net
                End If
            Else
                Dim counter2 As Integer = 0
                For counter2 = 0 To length - 1
                    If net.NetworkInterfaceType = networkInterfaceTypeList(counter2) Then
                        nic = net
                        length = counter2
                        Exit For
                    End If
                Next
            End If
        Next

        If nic Is Nothing Then
            counter = 0
            While counter < networkInterfaceTypeList.Length
                If placeHolder.NetworkInterfaceType = networkInterfaceTypeList(counter) Then
                    nic = placeHolder
                End If
                counter += 1
            End While
            If nic Is Nothing Then
                nic = mgtVpnPlaceHolder
            End If
            If nic Is Nothing Then
                nic = placeHolder
            End If
        End If

        If (Not nic Is Nothing) Then
            physAddress = nic.GetPhysicalAddress().ToString
        End If
        getComputerMacAddress = physAddress
    End Function

    Private Shared Function getOldComputerID(Optional ByRef computerIDStr As String = Nothing)

        ' "get the computer ID, pass the string that composes of its MAC Address, Hard Drive, and Current User
        Dim macAddress As String = getComputerMacAddress()
        Dim hdSerial As String = String.Empty
        Dim currentUser As String = String.Empty
        Try
            hdSerial = HDiskInfo.GetModelNumber(0, "HDISKINFO-LICENSE-KEY") + "\" + _
                HDiskInfo.GetSerialNumber(0, "HDISKINFO-LICENSE-KEY")
        Catch ex As Exception
            hdSerial = String.Empty
        End Try

        currentUser = Environment.UserDomainName + "\" + Environment.UserName
        computerIDStr = macAddress + "\" + hdSerial + "\" + currentUser

        computerIDStr = computerIDStr.ToLower()

        getOldComputerID = Crypto.Instance.computeHashString(computerIDStr)
    End Function

    ''' <summary>
    ''' Call this function to generate the computerID to pass to the QLM license library to activate a key.  This will automatically call getOldComputerID or getCPUBondComputerID
    ''' </summary>
    ''' <param name="computerIDStr"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Shared Function getComputerID(Optional ByRef computerIDStr As String = Nothing)
        'First check for a current Activation key
        If isSynergyActivated() Then
            'if current actiavtion key is activate... check the license bond scheme to determine what function to return
            If getLicenseBondSchema() = LicenseManager.LicenseCPUBonding Then
                Return getCPUBondComputerID(computerIDStr)
            Else
                Return getOldComputerID(computerIDStr)
            End If
        Else
            Return getCPUBondComputerID(computerIDStr)

        End If
    End Function

    Private Shared Function getCPUBondComputerID(Optional ByRef computerIDStr As String = Nothing)
        Dim inst As common.SystemInfo = common.SystemInfo.Instance
        computerIDStr = CStr(inst.LicensingId)
        getCPUBondComputerID = Crypto.Instance.computeHashString(computerIDStr)

    End Function

    ''' <summary>
    ''' Load all the license keys from the lcoal disk (no license info was loaded)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadLicenseKeysFromLocalDisk()

        Dim strLicenseFile As String = LicenseFilePath + "\" + LicenseFileName
        licenseKeys = New ArrayList

        If File.Exists(strLicenseFile) Then

            Dim fi As New System.IO.StreamReader(strLicenseFile, True)
            Dim strLicense As String = fi.ReadLine
            While strLicense IsNot Nothing
                If Not licenseKeys.Contains(strLicense) Then
                    licenseKeys.Add(strLicense)
                End If
                strLicense = fi.ReadLine
            End While
            fi.Close()
        End If
    End Sub

    Public Sub LoadLicenses()

        '  load the license KEYS from disk, then load info for each one of the keys in the list from the CURRENT application's
        '  registered products datatable (embedded xml in assembly)
        Dim rtnmsg As String = String.Empty
        For Each license As String In licenseKeys
            Dim license_info As New ProductLicenseInfo
            loadLicenseInfo(license, license_info, rtnmsg)
            If (InStr(rtnmsg, "is invalid.") = 0) AndAlso (Not licenses.ContainsKey(license)) Then
                licenses.Add(license, license_info)
            End If
        Next

    End Sub

    Public Function getProductLicenseKeys(ByVal GUID As String, Optional ByVal NotExpiredKeyOnly As Boolean = True)

        Dim list As New ArrayList
        For Each L As ProductLicenseInfo In licenses.Values
            If L.GUID = GUID Then
                If NotExpiredKeyOnly And Not L.isKeyExpired Then
                    list.Add(L.licenseKey)
                Else
                    If Not NotExpiredKeyOnly Then
                        list.Add(L.licenseKey)
                    End If
                End If
            End If
        Next

        getProductLicenseKeys = list
    End Function

    Public Function getLicenseUserFullName()

        getLicenseUserFullName = licenseUserFullName
    End Function

    Public Function getLicenseCompany()

        getLicenseCompany = licenseCompany
    End Function

    Public Function getActivationKey()

        getActivationKey = activationKey
    End Function

    Public Function getUserEmail() As String

        Return licenseUserEmail
    End Function
    Public Function getLicenseUser()

        getLicenseUser = licenseUserName
    End Function

    Public Function getLicenseFileName()

        getLicenseFileName = LicenseFilePath + "\" + LicenseFileName
    End Function

    Public Sub saveLicenseTolocalFile()

        ' Create a Directory if it is not present
        If Not Directory.Exists(LicenseFilePath) Then
            Directory.CreateDirectory(LicenseFilePath)
        End If

        Dim strLicenseFile As String = LicenseFilePath + "\" + LicenseFileName
        Dim fi As New System.IO.StreamWriter(strLicenseFile, False)

        Dim lfn As ArrayList = New ArrayList()
        For Each license As String In licenseKeys
            fi.WriteLine(license)
        Next
        fi.Close()
    End Sub

    Public Sub deleteLicenseKey(ByVal licenseKey As String)

        Dim changed As Boolean = False
        If licenses.ContainsKey(licenseKey) Then
            licenses.Remove(licenseKey)
            changed = True
        End If
        If licenseKeys.Contains(licenseKey) Then
            licenseKeys.Remove(licenseKey)
            changed = True
        End If
        If (changed) Then
            Dim log As SynergyMetricsLog = SynergyMetricsLog.Instance
            log.log("com.galdalor.pelnevan.synergy.SynergyApp", 113, 0, licenseKey)
        End If

    End Sub

    Public Function getLicenses() As Dictionary(Of String, ProductLicenseInfo)

        Return licenses
    End Function

    Public Function getLicenseKeys() As ArrayList

        Return licenseKeys
    End Function

    Public Function getLicenseDetails(ByVal licenseKey As String)

        If licenses.ContainsKey(licenseKey) Then
            Return licenses.Item(licenseKey)
        End If
        Return Nothing
    End Function

#End Region

#Region "bit manipulation function"
    Private Function IsTrue(ByVal nVal1 As Integer, ByVal nVal2 As Integer) As Boolean

        If ((nVal1 And nVal2) = nVal2) Then
            IsTrue = True
        Else
            IsTrue = False
        End If
    End Function

#End Region

    Public ReadOnly Property getProducts() As DataTable
        Get
            Return products
        End Get
    End Property

#Region "web service part"

    ''' <summary>
    ''' call the GET web service.  Return the HTTP response string from URL.  
    '''   Additionally, strError is passed by reference, and set to the error text if any.
    ''' </summary>
    ''' <param name="strURL"></param>
    ''' <param name="strError"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' </remarks>
    Friend Shared Function GetResponseFromURL(ByVal strURL As String, ByRef strError As String) As String

        Dim responseString As String = String.Empty

        Dim response As HttpWebResponse = Nothing

        Try
            Dim webReq As HttpWebRequest = HttpWebRequest.Create(strURL)

            '  if you have to go through a proxy server, these lines authenticate you against it
            webReq.Credentials = CredentialCache.DefaultCredentials

            response = webReq.GetResponse
            If Not response.Equals(vbNull) Then

                Dim sr As New System.IO.StreamReader(response.GetResponseStream(), System.Text.Encoding.ASCII)
                responseString = sr.ReadToEnd
                sr.Close()
            End If

        Catch ex As WebException

            '  this happens on 404s, so lets not throw the exception up the stack
            strError = ex.Message

        Catch ex As Exception

            '  if the exception was thrown here, then the error was something else such as our code breaking
            strError = ex.Message
        Finally
            '  asp web development nuance due to IIS limitations with threading
            '  we should be closing the response object.
            '  http://msdn.microsoft.com/en-us/library/debx8sh9(VS.71).aspx
            Try
                If Not (response Is Nothing) Then
                    response.Close()
                End If
            Catch ex As NullReferenceException
                'ignoring close error
            Catch ex As Exception
                'ignoring close error
            End Try

        End Try

        '  added above because you can't go through a proxy without authenticating against it.  However, the default
        '  authentication yields errors on 404s that we want to ignore.  So, everything around this block of code was changed.

        GetResponseFromURL = responseString

    End Function

    ''' <summary>
    ''' Get the trial license
    ''' </summary>
    ''' <param name="productName"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SendLicenseKeyRequest(ByVal productName As String, Optional ByVal featureName As String = "") As String

        '  get the qlm object
        Dim g As New QlmLicense

        Dim response As String = String.Empty

        Dim rowID As String
        Dim rowGUID As String
        Dim rowMajor As String
        Dim rowMinor As String
        Dim rowKey As String

        Dim row As DataRow()
        row = products.Select("ProductName='" + productName + "'")

        If licenseUserEmail Is Nothing OrElse licenseUserEmail.Length = 0 Then
            response = My.Resources.ERR_REGISTRATION_MISSING
            Return response
        End If

        If row.Length > 0 Then
            '  if the row exists, gather product metadata from our version of the QLM License File
            Dim rowArray As DataRow = row(0)
            rowID = rowArray.Item("ID")
            rowGUID = rowArray.Item("GUID")
            rowMajor = rowArray.Item("Major")
            rowMinor = rowArray.Item("Minor")
            rowKey = rowArray.Item("Key")
            g.CommunicationEncryptionKey = QLMWebCommunicationEncryptionKey

            '  define our product (QLM's notion of the product)
            g.DefineProduct(rowID, productName, rowMajor, rowMinor, rowKey, rowGUID)

            ' Request the license key from the Licensing Server
            ' Create the URL that will fetch...
            Dim webMsg As String = QLMWSUrl + "/GetActivationKey?is_productid=" + rowID + "&is_majorversion=" + rowMajor + "&is_minorversion=" + rowMinor + "&vendor=regnow"

            Dim strError As String = ""
            Dim returnedString As String = LicenseManager.GetResponseFromURL(webMsg, strError)
            If strError.Length > 0 Then
                Return strError
            End If

            activationKey = returnedString
            Dim licenseInfo As New LicenseInfo()
            licenseInfo = New LicenseInfo()
            Dim additionalnotes As String = String.Empty
            If (featureName.Length > 0) Then
                additionalnotes = "Requested Feature: " + featureName + " (" + Me.computerIDStr + ")"
            End If
            g.ActivateLicenseForUser(QLMWSUrl, activationKey, licenseUserEmail, Me.computerID, Environment.MachineName, LicenseManager.QLMVersion, additionalnotes, String.Empty, returnedString)
            '  parse results 
            If g.ParseResults(returnedString, licenseInfo, strError) Then
                Dim log As SynergyMetricsLog = SynergyMetricsLog.Instance
                log.log("com.galdalor.pelnevan.synergy.SynergyApp", 111, 0, webMsg)
                Return My.Resources.MSG_LICENSE_REQUEST_SENT
            End If
            Return strError
        End If
        Return "Product is not defined."
    End Function

    Public Function getFeatures(ByVal productName As String) As ArrayList

        Dim features As ArrayList
        Dim row As DataRow()
        row = products.Select("ProductName='" + productName + "'")
        features = New ArrayList
        If row.Length > 0 Then
            Dim rowArray As DataRow = row(0)
            Dim strFeatureList As String = CStr(rowArray.Item("Features")).Trim
            If strFeatureList.Length > 0 Then
                Dim strFeatureArray As String() = strFeatureList.Split(";")
                For Each strFeature As String In strFeatureArray
                    If strFeature.Length > 0 Then
                        Dim strfeatureName() As String = strFeature.Split(":")
                        features.Add(strfeatureName(2))
                    End If
                Next
            End If
        End If
        getFeatures = features
    End Function

    Public Function getSynergyProductName() As String

        getSynergyProductName = synergyProductName
    End Function

#End Region

    ''' <summary>
    ''' get the QLM WS Url
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function getQLMWebServiceURL() As String

        If bDeveloperFlag Then
            Return QLMDevWebService
        Else
            Return QLMWebService
        End If
    End Function

    Friend Const LicenseMacBonding As Integer = 0
    Friend Const LicenseCPUBonding As Integer = 1
    Public Shared Function getLicenseBondSchema() As Integer
        Dim setting As SynergySettings = SynergySettings.Instance
        Dim schema As Object = setting.getValue("Licensing", "LicenseBondSchema", LicenseMacBonding)
        getLicenseBondSchema = CInt(schema)
    End Function
End Class
