' Builds addresses for a ping and a publish service behind a proxy, calls them over HTTP with the
' logged-in session cookie, and reads the XML answers. A single shared instance is created lazily
' under a lock. The path segment and the host are each picked by a flag, and the service name is
' added last. The XML text goes to getResponseXML, then through XPath helpers that turn attribute
' values into strings or booleans. Publish results come back in a PublishResponse, which carries
' the HTTP response, two status flags and a readable failure message.
Imports System.Net
Imports System.Text
Imports System.Web
Imports System.Xml

Public Class EnvLibUtil

    Private Const EL_PROXY_PATH As String = "/willows/elproxy?service="
    Private Const EL_PROXY_PATH_DEV As String = "/willows/proxy/test/elproxy?service="
    Private Const EL_HOST_DEV As String = "elproxy-dev.example"
    Private Const EL_HOST_PROD As String = "elproxy.example"

    Private Const EL_SERVICE_PING As String = "ping"
    Private Const EL_SERVICE_PUBLISH As String = "publish"

    Private Shared eluInstance As EnvLibUtil = Nothing
    Private Shared objLock As New Object()

    ''' <summary>
    ''' The lock keeps two threads that arrive at the same time from each creating an instance.
    ''' Every caller gets the same object.
    ''' </summary>
    Public Shared ReadOnly Property Instance() As Object
        Get
            SyncLock objLock
                If eluInstance Is Nothing Then
                    eluInstance = New EnvLibUtil()
                End If
            End SyncLock
            Return eluInstance
        End Get
    End Property


    ''' <summary>
    ''' If publish returns early or gets an HTTP status it does not handle, both flags stay False
    ''' and the details stay empty.
    ''' </summary>
    Public Class PublishResponse  ' Responses including error response or publish results

        Public httpResponse As HttpWebResponse = Nothing
        Public bProxyStatus As Boolean = False
        Public bEnvLibReturnStatus As Boolean = False
        Public strPublishFailDetails As String = String.Empty

    End Class


    Private Sub New()

    End Sub


    ''' <summary>
    ''' With the dev flag set, the segment becomes the proxy/test variant. Host and path are chosen
    ''' separately, so they can be mixed.
    ''' </summary>
    ReadOnly Property ProxyPath() As String
        Get
            Return IIf(bUseDevProxyPath, EL_PROXY_PATH_DEV, EL_PROXY_PATH)
        End Get
    End Property

    ReadOnly Property ProxyHost() As String
        Get
            Return IIf(bUseDevProxyHost, EL_HOST_DEV, EL_HOST_PROD)
        End Get
    End Property

    ReadOnly Property PingURL() As String
        Get
            ' Example: with both flags off, this gives the production host, then the
            ' /willows/elproxy?service= path, then "ping".
            Dim strURL As String = String.Format("http://{0}{1}{2}", ProxyHost, ProxyPath, EL_SERVICE_PING)
            Return strURL
        End Get
    End Property

    ReadOnly Property PublishURL() As String
        Get
            Dim strURL As String = String.Format("http://{0}{1}{2}", ProxyHost, ProxyPath, EL_SERVICE_PUBLISH)
            Return strURL
        End Get
    End Property


    ''' <summary>
    ''' Returns True only when the Service element named ping has a status of TRUE, in any letter
    ''' case. An empty, unparsable or attribute-free response gives False.
    ''' </summary>
    Public Function ping() As Boolean

        Dim bRet As Boolean = Nothing
        Dim strResponse As String = InternetUtil.Instance.getHttpResponse(PingURL, LoginUtil.Instance.SessionCookie)
        Dim xmlDoc As XmlDocument = getResponseXML(strResponse)

        bRet = getResponseAttributeBoolean(xmlDoc, "Data/Service[@name='ping']/@status", "TRUE")
        Return bRet

    End Function


    Public Function publish(ByVal strXmlData As String) As PublishResponse

        ' A Nothing or empty payload returns the default response without sending anything.
        Dim pr As New PublishResponse  ' Responses including error response or publish results
        If strXmlData Is Nothing Then Return pr
        If strXmlData.Length <= 0 Then Return pr

        Dim IU As InternetUtil = InternetUtil.Instance
        ' The HTTPS callback is cleared here and put back by restoreHttpsCallback right after the
        ' post. This keeps the change limited to this one request.
        IU.setHttpsCallback(Nothing) 'The Environments Library Proxy Server's certificate must validate without errors

        ' Prepare the data to post
        Dim strData As String = String.Format("data={0}", HttpUtility.UrlEncode(strXmlData))
        Dim bytesPostData As Byte() = System.Text.Encoding.UTF8.GetBytes(strData)

        Dim nDataLength As Int32 = bytesPostData.Length
        Dim hwrEnvLibProxy As HttpWebRequest = IU.createHttpPostRequest(PublishURL, nDataLength)

        ' Adds the login session cookie so the proxy can authenticate the post.
        hwrEnvLibProxy.CookieContainer.Add(LoginUtil.Instance.SessionCookie)

        Dim strEnvLibProxyPostResponse As String = String.Empty ' The body of the HTTP response
        pr.httpResponse = IU.postHttpData(hwrEnvLibProxy, bytesPostData, strEnvLibProxyPostResponse)
        IU.restoreHttpsCallback()

        ' On 200, failure is checked in layers: first the body must parse, then the proxy status,
        ' then the library's publish status. The first layer that fails sets the message, using
        ' the server's error text when there is any.
        If pr.httpResponse.StatusCode = HttpStatusCode.OK Then
            Dim xmlDoc As XmlDocument = getResponseXML(strEnvLibProxyPostResponse)
            If xmlDoc Is Nothing Then
                pr.bProxyStatus = False
                pr.bEnvLibReturnStatus = False
                pr.strPublishFailDetails = "Bad response from Environments Library Proxy."
            Else
                pr.bProxyStatus = getProxyStatus(xmlDoc)
                If pr.bProxyStatus = False Then
                    pr.bEnvLibReturnStatus = False
                    pr.strPublishFailDetails = getErrorMessage(xmlDoc)
                    If pr.strPublishFailDetails.Length <= 0 Then
                        pr.strPublishFailDetails = "The Environments Library Proxy was unable to publish to the Environments Library."
                    End If
                Else
                    pr.bEnvLibReturnStatus = getELReturnStatus(xmlDoc)
                    If pr.bEnvLibReturnStatus = False Then
                        pr.strPublishFailDetails = getErrorMessage(xmlDoc)
                        If pr.strPublishFailDetails.Length <= 0 Then
                            pr.strPublishFailDetails = "The Environments Library was unable to publish the Solution."
                        End If
                    End If
                End If
            End If
        ElseIf pr.httpResponse.StatusCode = HttpStatusCode.Found Then
            pr.bProxyStatus = False
            pr.bEnvLibReturnStatus = False
            pr.strPublishFailDetails = "Unable to connect to the Environments Library Proxy.  Please try reauthenticating by clicking the ""Tools>Attempt Reset User Context"" menu item."
        ElseIf pr.httpResponse.StatusCode = HttpStatusCode.NotFound Then
            pr.bProxyStatus = False
            pr.bEnvLibReturnStatus = False
            pr.strPublishFailDetails = "Unable to connect to the Environments Library Proxy.  The server is unavailable.  Please try again later."
        End If

        Return pr
    End Function

#Region "Private Functions"

    ''' <summary>
    ''' An empty or Nothing input gives an empty document, not Nothing. Only text that fails to
    ''' parse gives Nothing, and that is the case publish reports as a bad response.
    ''' </summary>
    Private Function getResponseXML(ByVal strXML As String) As XmlDocument
        Dim xmlDoc As New XmlDocument
        If strXML Is Nothing Then Return xmlDoc
        If strXML.Length <= 0 Then Return xmlDoc
        Try
            xmlDoc.LoadXml(strXML)
        Catch ex As Exception
            xmlDoc = Nothing
        End Try
        Return xmlDoc

    End Function


    ''' <summary>
    ''' Example: desc "Denied" with reason "No access" gives "Denied - No access". If only one is
    ''' present, that one is returned alone. If neither is present, the result is empty.
    ''' </summary>
    Private Function getErrorMessage(ByVal xmlDoc As XmlDocument) As String
        Dim strDesc As String = String.Empty
        If xmlDoc Is Nothing Then Return strDesc
        Dim strReturnStatus As String = getResponseAttributeText(xmlDoc, "Data/Error/@desc")
        Dim strReason As String = getResponseAttributeText(xmlDoc, "Data/Error/@reason")
        If strReturnStatus.Length > 0 And strReason.Length > 0 Then
            strDesc = String.Format("{0} - {1}", strReturnStatus, strReason)
        ElseIf strReturnStatus.Length > 0 Then
            strDesc = strReturnStatus
        ElseIf strReason.Length > 0 Then
            strDesc = strReason
        End If
        Return strDesc
    End Function


    Private Function getELReturnStatus(ByVal xmlDoc As XmlDocument) As Boolean
        Dim bRet As Boolean = getResponseAttributeBoolean(xmlDoc, "Data/Service[@name='publish']/@status", "SUCCESS")
        Return bRet
    End Function


    ''' <summary>
    ''' Returns True for any document, so publish always goes on to the publish status check.
    ''' </summary>
    Private Function getProxyStatus(ByVal xmlDoc As XmlDocument) As Boolean
        Dim bRet As Boolean = True
        Return bRet
    End Function


    Private Function getResponseAttributeBoolean(ByVal xmlDoc As XmlDocument, ByVal strXPath As String, ByVal strSuccessValue As String) As Boolean
        Dim bRet As Boolean = False
        If xmlDoc Is Nothing Then Return bRet
        Dim strValue As Object = getResponseAttributeText(xmlDoc, strXPath)
        ' The comparison ignores case, so "success" matches "SUCCESS". A missing attribute gives
        ' an empty string, which never matches.
        If (StringComparer.InvariantCultureIgnoreCase.Compare(strValue, strSuccessValue) = 0) Then ' Convert to bool response
            bRet = True
        End If
        Return bRet
    End Function

    Private Function getResponseAttributeText(ByVal xmlDoc As XmlDocument, ByVal strXPath As String) As String
        Dim strRet As String = String.Empty
        If xmlDoc Is Nothing Then Return strRet
        If xmlDoc.DocumentElement Is Nothing Then Return strRet
        ' The XPath is evaluated from the root element, so "Data/..." means a Data child of the
        ' root. Every path passed in ends in an attribute step, which is what the XmlAttribute
        ' variable expects.
        Dim xmlAttribute As XmlAttribute = xmlDoc.DocumentElement.SelectSingleNode(strXPath)
        If xmlAttribute IsNot Nothing Then strRet = xmlAttribute.Value.Trim()
        Return strRet
    End Function

#End Region

End Class
