Imports System.Net
Imports System.IO
Imports System.Net.Security
Imports System.Security.Cryptography.X509Certificates
Imports com.galdalor.pelnevan.synergy.bootstrap

''' <summary>
''' Process-wide single instance that builds HttpWebRequests and reads responses, including
''' error responses. It swaps the global certificate validation callback around GET requests.
''' </summary>
Public Class InternetUtil

#Region "Declarations"

    ''' <summary>
    ''' Stores the cookie through WinINet, the store that the WebBrowser control reads. Returns
    ''' True on success.
    ''' </summary>
    Private Declare Function InternetSetCookie Lib "wininet.dll" Alias "InternetSetCookieA" (ByVal lpszUrlName As String, ByVal lpszCookieName As String, ByVal lpszCookieData As String) As Boolean

    Private Shared iuInstance As InternetUtil = Nothing
    Private Shared objLock As Object = New Object()
    ''' <summary>
    ''' Captured when the single instance is created, so restoreHttpsCallback puts back whatever
    ''' callback was set at that moment.
    ''' </summary>
    Private origHttpsCallback As RemoteCertificateValidationCallback = ServicePointManager.ServerCertificateValidationCallback

#End Region

#Region "Constructors"

    Private Sub New()
    End Sub

    ''' <summary>
    ''' Creates the instance lazily under the lock, so two threads touching it first still share
    ''' one object.
    ''' </summary>
    Public Shared ReadOnly Property Instance As InternetUtil
        Get
            SyncLock objLock
                If (iuInstance Is Nothing) Then
                    iuInstance = New InternetUtil()
                End If
            End SyncLock
            Return iuInstance
        End Get
    End Property

#End Region

#Region "Methods"

    ''' <summary>
    ''' Declared without an As clause, so it returns Object and callers CType the result. Error
    ''' statuses still yield the server's response through WebException.Response. Other
    ''' exceptions yield Nothing.
    ''' </summary>
    Public Function getHttpWebResponse(ByVal request As HttpWebRequest)
        'see also: AssemblyUtil.getLatestSynergyVersion
        Dim response As HttpWebResponse = Nothing
        If (Not (request Is Nothing)) Then
            Try
                response = CType(request.GetResponse(), HttpWebResponse)
            Catch expWeb As WebException
                response = CType(expWeb.Response, HttpWebResponse)
            Catch exp As Exception
            End Try
        End If
        Return response
    End Function

    Public Function setWebBrowserControlCookie(ByVal strURL As String, ByVal strName As String, ByVal strData As String) As Boolean
        'see also: didc.registerAWMCookies
        Try
            Return InternetSetCookie(strURL, strName, strData)
        Catch ex As TypeLoadException
            ' wininet is missing under Mono, and Mono's WebBrowser keeps no WinINet cookies.
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Changes ServicePointManager for the whole process, so every HTTPS request is affected
    ''' until restoreHttpsCallback runs.
    ''' </summary>
    Public Sub setHttpsCallback(Optional ByVal newCallback As RemoteCertificateValidationCallback = Nothing)
        'NOTE: even though it is not obvious - this application does not test any servers with an invalid cert - this function will only be called in this environment
        If (newCallback Is Nothing) Then
            ServicePointManager.ServerCertificateValidationCallback = AddressOf DummyServerCertificateValidationCallback
        Else
            ServicePointManager.ServerCertificateValidationCallback = newCallback
        End If
    End Sub

    Public Sub restoreHttpsCallback()
        ServicePointManager.ServerCertificateValidationCallback = origHttpsCallback
    End Sub

    Public Function createHttpPostRequest(ByVal strURL As String, ByVal nContentLength As Integer) As HttpWebRequest
        'see also: postHttpData
        Dim request As HttpWebRequest = createHttpRequest(strURL, "POST")
        ' Must equal the number of bytes postHttpData later writes to the request stream.
        request.ContentLength = nContentLength
        request.ContentType = "application/x-www-form-urlencoded"
        Return request
    End Function

    Public Function postHttpData(ByVal request As HttpWebRequest, ByVal byteData() As Byte, ByRef strResponse As String) As HttpWebResponse
        'see also: createHttpPostRequest
        Dim response As HttpWebResponse = Nothing
        ' Does nothing and returns Nothing unless request, data and the incoming strResponse
        ' are all non-Nothing. Callers must pass an initialised string.
        If (Not (request Is Nothing) And Not (byteData Is Nothing) And Not (strResponse Is Nothing)) Then
            Dim dataStream As Stream = request.GetRequestStream()
            Dim nLength As Integer = byteData.Length
            dataStream.Write(byteData, 0, nLength)
            ' The stream is closed before the response is requested, so the body is complete
            ' when the request is sent.
            dataStream.Close()

            response = CType(Instance.getHttpWebResponse(request), HttpWebResponse)
            Dim sr As StreamReader = New StreamReader(response.GetResponseStream)
            strResponse = sr.ReadToEnd()
            ' Mono holds the connection of a response whose stream stays open, so a third request to a host would wait forever.
            sr.Close()
        End If
        Return response
    End Function

    Public Function createHttpRequest(ByVal strURL As String, ByVal strMethod As String) As HttpWebRequest
        'see also: getHttpWebResponse
        Dim return_value As HttpWebRequest = CType(WebRequest.Create(strURL), HttpWebRequest)
        return_value.Method = strMethod
        return_value.Credentials = CredentialCache.DefaultCredentials
        ' The user agent combines a fixed label with the version that AssemblyUtil reports.
        return_value.UserAgent = String.Format("GaldaLor Synergy {0}", AssemblyUtil.Instance.getSynergyFrameworkVersion().ToString())
        ' Redirects are not followed, so a 3xx status reaches the caller, and getHttpResponse
        ' returns Nothing for it.
        return_value.AllowAutoRedirect = False
        ' A fresh container per request means cookies are sent only if the caller adds them,
        ' as getHttpResponse does with ckSession.
        return_value.CookieContainer = New CookieContainer()
        Return return_value
    End Function

    ''' <summary>
    ''' Returns the body only for status 200; any other status, or any exception, gives Nothing.
    ''' Because the Catch swallows exceptions, restoreHttpsCallback always runs afterwards.
    ''' </summary>
    Public Function getHttpResponse(ByVal strURL As String, ByVal ckSession As Cookie)
        Dim strResponse As String = Nothing
        setHttpsCallback()
        Try
            Dim request As HttpWebRequest = createHttpRequest(strURL, "GET")
            If Not (ckSession Is Nothing) Then
                ' CookieContainer.Add throws if the cookie has no Domain. The Catch below then
                ' turns this into a Nothing result.
                request.CookieContainer.Add(ckSession)
            End If
            Dim response As HttpWebResponse = CType(getHttpWebResponse(request), HttpWebResponse)
            Dim sr As StreamReader = New StreamReader(response.GetResponseStream)
            Dim strReply As String = sr.ReadToEnd()
            sr.Close()
            If (response.StatusCode = HttpStatusCode.OK) Then
                strResponse = strReply
            End If
        Catch exp As Exception
            strResponse = Nothing
        End Try
        restoreHttpsCallback()
        Return strResponse
    End Function

    ''' <summary>
    ''' Accepts a certificate only when no SSL policy errors were reported. For example, a name
    ''' mismatch returns False and the request fails.
    ''' </summary>
    Private Function DummyServerCertificateValidationCallback(ByVal sender As Object, ByVal cert As X509Certificate, ByVal chain As X509Chain, ByVal sslPolicyErrors As SslPolicyErrors) As Boolean
        Return sslPolicyErrors = SslPolicyErrors.None
    End Function

#End Region

End Class
