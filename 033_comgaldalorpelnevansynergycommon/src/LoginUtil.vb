Imports System.Net
Imports System.Text
Imports System.Text.RegularExpressions
Imports com.galdalor.pelnevan.synergy.bootstrap
Imports System.Web

''' <summary>
''' One shared instance holds the session cookie, detected context, user type and environment dump.
''' getContextAndLogin fills them in order: detectContext, then login, then getEnvDumpAndUserType,
''' which calls DetermineLoginUserType.
''' </summary>
Public Class LoginUtil
    '-------------------------------------------------------------------------------
    ' Singleton code
    '-------------------------------------------------------------------------------
    Private Shared luInstance As LoginUtil = Nothing
    Private Shared objLock As New Object

    Private Sub New()
    End Sub

    Public Shared ReadOnly Property Instance()
        Get
            ' The lock makes threads that ask for Instance at the same moment still receive the
            ' one object. The private constructor leaves this property as the only way to obtain
            ' it.
            SyncLock objLock
                ' Create object on first instantiate
                If (luInstance Is Nothing) Then
                    luInstance = New LoginUtil
                End If
            End SyncLock
            ' Share object one access thereafter
            Return luInstance
        End Get
    End Property

    '-------------------------------------------------------------------------------
    ' Constants
    '-------------------------------------------------------------------------------
    ' Stage host name
    ' Used for testing only
    Private Const HOST_LOGIN_DEV As String = "loginstage.vendor.example"

    ' Production host name
    Private Const HOST_LOGIN_PROD As String = "login.vendor.example"

    ' Path to login action
    Private Const PATH_LOGIN As String = "galdalor_action.html"

    ' Stage host name for protected target
    Private Const HOST_TARGET_DEV As String = "support-test.vendor.example"

    ' Production host name for protected target
    Private Const HOST_TARGET_PROD As String = "support.vendor.example"

    ' Path for protected target
    Private Const PATH_TARGET As String = "willows/elproxy"

    ' Value of SSO cookie if we need to return the browser to an UNAUTHENTICATED state
    Private Const COOKIE_LOGOUT_VALUE As String = "loggedoutcontinue"

    ''' <summary>
    ''' Plain-http URL under which setWebBrowserLoginCookie stores the SSO cookie for the WebBrowser
    ''' control.
    ''' </summary>
    Private Const COOKIE_URL As String = "http://support.vendor.example"
    ' Name of SSO cookie
    Private Const COOKIE_DATA_NAME As String = "ObSSOCookie"

    ' Name of login cookie (part of IBM form)
    Private Const COOKIE_LOGIN_FORM_NAME As String = "ObFormLoginCookie"

    ' Value used in login cookie to indicate that the HTML form has been processed
    Private Const COOKIE_DONE_VALUE As String = "done"

    ' Form field name for username
    Private Const FIELD_USERNAME As String = "user"

    ' Form field name for password
    Private Const FIELD_PASSWORD As String = "password"

    ' Extra data in hidden form field
    ' Translates to: action=login&postpreservationdata=
    Private Const EXTRA_DATA As String = "action=login&postpreservationdata="

    ' A service that returns an environment dump
    Private Const ENVDUMP_URL As String = "https://support.vendor.example/NOW/cgi-bin/envdump.cgi"

    ' A service that identifies if you are working inside the corporate network
    Private Const URL_INTERNAL_CONTEXT As String = "http://intranet.vendor.example/"

    ' A static XML file that identifies if you are working outside the corporate network
    Private Const URL_EXTERNAL_CONTEXT As String = "http://synergy.vendor.example/SynergyVersion.xml"

    '-------------------------------------------------------------------------------
    ' Structure and enumerations
    '-------------------------------------------------------------------------------
    Public Enum LoginContext
        ''' <summary>
        ''' UNKNOWN is the value before any detection, and the result whenever detection is skipped
        ''' or neither probe answers.
        ''' </summary>
        UNKNOWN = 0
        INTERNAL = 1
        EXTERNAL = 2
        ''' <summary>
        ''' Names the callers use: inside the company's own network is GaldaLor, outside it EMC;
        ''' reaching the public web services (where the sign-in and the Environments Library
        ''' answer) is WEB, also called CONTEXT_VALID_LOGIN.
        ''' </summary>
        GaldaLor = INTERNAL
        EMC = EXTERNAL
        WEB = EXTERNAL
        CONTEXT_VALID_LOGIN = EXTERNAL
    End Enum

    ''' <summary>
    ''' The values are distinct powers of two, but DetermineLoginUserType only ever assigns one of
    ''' them at a time.
    ''' </summary>
    Public Enum UserType
        UNKNOWN = 0
        EMPLOYEE = 1
        CONTRACTOR = 2
        PARTNER = 4
        OEM = 8
        CUSTOMER = 16
    End Enum

    ''' <summary>
    ''' Success is 1 and every failure is negative: -1 for a cancelled dialog, the -1x values for
    ''' rejected credentials and -21 for a failed connection. UNKNOWN (0) is only the starting
    ''' value.
    ''' </summary>
    Public Enum LoginResult
        UNKNOWN = 0
        SUCCESS = 1
        CANCELED = -1
        UNKNOWN_USER = -11
        INVALID_PASSWORD = -12
        CANT_CONNECT = -21
    End Enum

    '-------------------------------------------------------------------------------
    ' Member variables for properties
    '-------------------------------------------------------------------------------
    Private ckSessionCookie As Cookie = Nothing
    ''' <summary>
    ''' Written by detectContext on every call and read by Context and ContextString.
    ''' </summary>
    Private lcContext As LoginContext = LoginContext.UNKNOWN
    ''' <summary>
    ''' Written only by DetermineLoginUserType; read by Type and UserTypeString.
    ''' </summary>
    Private utUserType As UserType = UserType.UNKNOWN
    ''' <summary>
    ''' Holds the URL-encoded summary built by getEnvDumpAndUserType; stays Nothing until a login
    ''' succeeds through getContextAndLogin.
    ''' </summary>
    Private strEnvDump As String = Nothing

    '-------------------------------------------------------------------------------
    ' Main properties
    '-------------------------------------------------------------------------------
    ' Returns the session cookie
    Public ReadOnly Property SessionCookie() As Cookie
        Get
            Return ckSessionCookie
        End Get
    End Property

    ' Returns the session cookie as an unattributed NAME=VALUE string
    Public ReadOnly Property SessionCookieString() As String
        Get
            ' Empty when there is no session, which setWebBrowserLoginCookie treats as the cue to
            ' send the logout value. For example, ObSSOCookie with value abc gives
            ' ObSSOCookie=abc.
            Dim strCookie As String = String.Empty
            If (ckSessionCookie IsNot Nothing) Then
                strCookie = String.Format("{0}={1}", ckSessionCookie.Name, ckSessionCookie.Value)
            End If
            Return strCookie
        End Get
    End Property

    ' Returns the session cookie as a string suitable for setting a cookie
    Public ReadOnly Property SetSessionCookieString() As String
        Get
            Dim strCookie As String = SessionCookieString

            ' Append any cookie attributes
            If (ckSessionCookie IsNot Nothing) Then
                ' Attributes follow the NAME=VALUE pair, so the example above with path / and
                ' domain .vendor.example becomes ObSSOCookie=abc; path=/; domain=.vendor.example.
                ' With no session the string stays empty.
                If (ckSessionCookie.Path IsNot Nothing) Then
                    strCookie &= String.Format("; path={0}", ckSessionCookie.Path)
                End If
                If (ckSessionCookie.Domain IsNot Nothing) Then
                    strCookie &= String.Format("; domain={0}", ckSessionCookie.Domain)
                End If
            End If

            Return strCookie
        End Get
    End Property

    ' Returns the login context (internal or external)
    Public ReadOnly Property Context() As LoginContext
        Get
            Return lcContext
        End Get
    End Property

    ' Returns the user type
    Public ReadOnly Property Type() As UserType
        Get
            Return utUserType
        End Get
    End Property

    ' Returns the user type as a string
    Public ReadOnly Property UserTypeString() As String
        Get
            Select Case utUserType
                Case UserType.CUSTOMER
                    Return "Customer"

                Case UserType.EMPLOYEE
                    Return "Employee"

                Case UserType.OEM
                    Return "OEM"

                Case UserType.PARTNER
                    Return "Partner"

                Case UserType.CONTRACTOR
                    Return "Contractor"

                Case UserType.UNKNOWN
                    Return "Unknown"

                Case Else
                    Return "Unknown"
            End Select
        End Get
    End Property

    '-------------------------------------------------------------------------------
    ' Other properties
    '-------------------------------------------------------------------------------
    ' Returns whether the client is authenticated to NOW
    Public ReadOnly Property Authenticated() As Boolean
        Get
            ' Being authenticated means only that a session cookie is stored. login(username,
            ' password) clears it at the start and sets it only on success, so a failed attempt
            ' leaves this False.
            Return (ckSessionCookie IsNot Nothing)
        End Get
    End Property

    ' Returns the environment dump
    Public ReadOnly Property EnvDump() As String
        Get
            Return strEnvDump
        End Get
    End Property

    ' Returns a human-friendly context string
    Public ReadOnly Property ContextString()
        Get
            ' Identify context and end-user type
            Dim strContext As String = My.Resources.CONTEXT_UNKNOWN
            ' The user type is shown only once authenticated; otherwise it stays empty and the
            ' third slot of FMT_CONTEXT is blank.
            Dim strUserType As String = String.Empty
            Dim strStatus As String = My.Resources.STATUS_UNAUTHENTICATED
            If (Authenticated) Then
                strStatus = My.Resources.STATUS_AUTHENTICATED
                strUserType = String.Format(My.Resources.FMT_USER_TYPE, UserTypeString)
            End If
            ' Only INTERNAL and EXTERNAL fill FMT_CONTEXT with location, status and user type. An
            ' UNKNOWN context returns CONTEXT_UNKNOWN whatever the authentication state.
            If (Context = LoginContext.INTERNAL) Then
                strContext = String.Format(My.Resources.FMT_CONTEXT, My.Resources.STATUS_INTERNAL, strStatus, strUserType)
            ElseIf (Context = LoginContext.EXTERNAL) Then
                strContext = String.Format(My.Resources.FMT_CONTEXT, My.Resources.STATUS_EXTERNAL, strStatus, strUserType)
            End If

            Return strContext
        End Get
    End Property

    '-------------------------------------------------------------------------------
    ' Login-related properties
    '-------------------------------------------------------------------------------
    ' Returns the appropriate host name depending on the setting of UseDevProxyHost
    Private ReadOnly Property LoginHost() As String
        Get
            ' The host is chosen on each read, so a change to bUseDevProxyHost applies to the next
            ' login. LoginURL and LoginFormCookieValue follow the same flag, so the login host and
            ' the target host always match.
            Dim strHost As String = IIf(bUseDevProxyHost, HOST_LOGIN_DEV, HOST_LOGIN_PROD)
            Return strHost
        End Get
    End Property

    ' Returns the full URL for the login action (HTML POST)
    Private ReadOnly Property LoginURL() As String
        Get
            Return String.Format("https://{0}/{1}", LoginHost, PATH_LOGIN)
        End Get
    End Property

    ' Returns the appropriate login cookie value depending on the setting of UseDevProxyHost
    Private ReadOnly Property LoginFormCookieValue() As String
        Get
            Dim strTargetHost As String = IIf(bUseDevProxyHost, HOST_TARGET_DEV, HOST_TARGET_PROD)
            Dim strCookieValue As String = String.Format("wh={0} wu=/{1} wo=1 rh=https://{0} ru=/{1}", strTargetHost, PATH_TARGET)
            Return Uri.EscapeDataString(strCookieValue)
        End Get
    End Property

    ' Sets a login cookie for this browser session
    Public Function setWebBrowserLoginCookie() As Boolean
        Dim bSuccess As Boolean

        ' Set a SSO session cookie, or if need be, a SSO logout cookie
        Dim strSessionCookie As String = SetSessionCookieString
        ' With no session, the browser control gets the logout value, so any SSO cookie it held
        ' before is overwritten and it returns to an unauthenticated state. login(username,
        ' password) relies on this by clearing the session before its first call here.
        If (strSessionCookie.Length <= 0) Then
            strSessionCookie = String.Format("{0}={1}; path=/; domain=.vendor.example", COOKIE_DATA_NAME, COOKIE_LOGOUT_VALUE)
        End If
        ' The result is the success flag InternetUtil reports for storing the cookie under
        ' COOKIE_URL.
        bSuccess = InternetUtil.Instance.setWebBrowserControlCookie(COOKIE_URL, Nothing, strSessionCookie)

        Return bSuccess
    End Function

    '-------------------------------------------------------------------------------
    ' High-level login
    '-------------------------------------------------------------------------------

    ' Detects the login context, then logs the user in
    Public Sub getContextAndLogin(ByVal bSkipNetworkCheck As Boolean)
        ' This local shadows the lcContext field, but detectContext writes the field too, so
        ' Context still reflects the detection after this call.
        Dim lcContext As LoginContext
        ' With bSkipNetworkCheck True, detectContext returns UNKNOWN, so no login is attempted and
        ' the session, user type and dump are left as they were.
        Dim lrResult As LoginResult

        ' Get the current login context
        lcContext = detectContext(bSkipNetworkCheck)

        ' Log in only if a context was detected
        If (lcContext <> LoginContext.UNKNOWN) Then

            ' login() may show the dialog several times. Only a SUCCESS result goes on to fetch
            ' the environment dump, which also sets the user type.
            lrResult = login()
            If (lrResult = LoginResult.SUCCESS) Then

                ' We can proceed as long as we get to a SUCCESS
                strEnvDump = getEnvDumpAndUserType()

            End If
        End If

    End Sub

    '-------------------------------------------------------------------------------
    ' Create login session
    '-------------------------------------------------------------------------------

    ' Loops until the user logs in successfully or cancels the logon process
    ' Returns LoginResult.CANCELED if the user cancels
    Public Function login() As LoginResult
        Dim ss As SynergySettings = SynergySettings.Instance

        ' Saved credentials are read only when bSaveCredentials is set. Otherwise both start
        ' empty, which forces the dialog on the first pass.
        Dim bSaveCredentials As Boolean = CBool(ss.getValue("Authentication", "bSaveCredentials", False))
        Dim strUsername As String = String.Empty
        Dim strPassword As String = String.Empty

        ' The loop ends on SUCCESS, on Cancel (returned at once) or on CANT_CONNECT, and every
        ' attempt after the first shows the dialog. Example: a saved but wrong password gives a
        ' silent first try and INVALID_PASSWORD, then the dialog opens with the invalid-password
        ' message and the stored values filled in.
        Dim iAttempts As Integer = 0
        Dim lrResult As LoginResult = LoginResult.UNKNOWN

        ' Get credentials
        If (bSaveCredentials) Then
            strUsername = CStr(ss.getValue("Authentication", "strUsername", String.Empty))
            strPassword = CStr(ss.getValue("Authentication", "strPassword", String.Empty))
        End If

        ' Decrypt credentials; if decryption fails, set credentials to empty string
        If (strUsername.Length > 0) Then
            ' Stored values are encrypted. A Nothing result from decryptIniValue counts as a
            ' failed decryption and becomes empty, which also forces the dialog.
            strUsername = Crypto.Instance.decryptIniValue(strUsername)
            If (strUsername Is Nothing) Then
                strUsername = String.Empty
            End If
        End If
        If (strPassword.Length > 0) Then
            strPassword = Crypto.Instance.decryptIniValue(strPassword)
            If (strPassword Is Nothing) Then
                strPassword = String.Empty
            End If
        End If

        ' As long as we can't log in, continue trying to log in
        Do While (lrResult <> LoginResult.SUCCESS) Or (iAttempts <= 0)

            ' If we lack credentials, or if we've failed a login at least once, then ask for credentials
            If ((strUsername.Length <= 0) Or (strPassword.Length <= 0) Or (iAttempts > 0)) Then

                ' Get failure reason
                Dim strReason As String = String.Empty
                ' The reason reflects the previous attempt's result. It is empty when the dialog
                ' opens only because credentials are missing.
                If (lrResult = LoginResult.UNKNOWN_USER) Then
                    strReason = My.Resources.MSG_LOGIN_INVALID_USERNAME
                ElseIf (lrResult = LoginResult.INVALID_PASSWORD) Then
                    strReason = My.Resources.MSG_LOGIN_INVALID_PASSWORD
                End If

                ' Display logon screen
                Dim fmLogin As New frmNowLogin(strUsername, strPassword, bSaveCredentials, strReason)
                ' The dialog opens filled with the current username, password and save choice. A
                ' result other than OK or Cancel keeps the current credentials and retries with
                ' them.
                Dim drResult As DialogResult = fmLogin.ShowDialog()

                ' Set credentials
                If (drResult = DialogResult.OK) Then

                    ' Save credentials
                    strUsername = fmLogin.UserName
                    strPassword = fmLogin.Password
                    bSaveCredentials = fmLogin.SaveCredentials

                    ' Encrypt and persist credentials
                    If (bSaveCredentials) Then
                        ' Only encrypted values are written. Unchecking the option writes Nothing
                        ' for both, dropping earlier stored credentials, and save() persists the
                        ' choice before the login attempt is made.
                        ss.setValue("Authentication", "strUsername", Crypto.Instance.encryptIniValue(strUsername))
                        ss.setValue("Authentication", "strPassword", Crypto.Instance.encryptIniValue(strPassword))
                    Else
                        ss.setValue("Authentication", "strUsername", Nothing)
                        ss.setValue("Authentication", "strPassword", Nothing)
                    End If
                    ss.setValue("Authentication", "bSaveCredentials", bSaveCredentials)
                    ss.save()

                ElseIf (drResult = DialogResult.Cancel) Then
                    ' Get out if user cancels
                    Return LoginResult.CANCELED

                End If

            End If

            ' Increment number of attempts
            iAttempts += 1

            ' Attempt login
            lrResult = login(strUsername, strPassword)
            ' A connection failure is returned at once, so network trouble never reopens the
            ' dialog.
            If (lrResult = LoginResult.CANT_CONNECT) Then
                ' Get out if we can't connect
                Exit Do
            End If

        Loop

        Return lrResult
    End Function

    ' Returns the login result based on the username and password provided
    ' Stores the session cookie if successful
    Public Function login(ByVal strUsername As String, ByVal strPassword As String) As LoginResult
        ' SUCCESS only when the POST is answered with a 302 redirect carrying an ObSSOCookie whose
        ' value is not the logout value. A redirect without that cookie gives INVALID_PASSWORD.
        ' Any other status, or any exception, gives CANT_CONNECT.
        Dim lrResult As LoginResult = LoginResult.UNKNOWN
        Dim bFoundLoginCookie As Boolean
        Dim bWebBrowserLogin As Boolean

        Try
            ' Clearing the session first means a failed attempt never leaves an older session in
            ' place. It also makes the following setWebBrowserLoginCookie send the logout value.
            Dim iu As InternetUtil = InternetUtil.Instance

            ' Get ready to process web requests
            ckSessionCookie = Nothing

            ' Set initial login cookie
            bWebBrowserLogin = setWebBrowserLoginCookie()

            ' Set SSL callback
            iu.setHttpsCallback(Nothing)

            ' Make post data
            Dim oFields() As Object = {FIELD_USERNAME, HttpUtility.UrlEncode(strUsername), FIELD_PASSWORD, HttpUtility.UrlEncode(strPassword), EXTRA_DATA}
            ' Both credentials are URL-encoded before formatting, so username a b and password p&w
            ' give user=a+b&password=p%26w&action=login&postpreservationdata=, and an & in the
            ' password cannot split the form.
            Dim strRequestData As String = String.Format("{0}={1}&{2}={3}&{4}", oFields)
            Dim yPostDataBuffer() As Byte = System.Text.Encoding.UTF8.GetBytes(strRequestData)
            ' The length passed to createHttpPostRequest is the UTF-8 byte count rather than the
            ' character count, so non-ASCII characters in the credentials still match the body
            ' that is sent.
            Dim iPostDataLength As Integer = yPostDataBuffer.Length

            ' Prepare HTTP POST
            Dim hrLoginRequest As HttpWebRequest = iu.createHttpPostRequest(LoginURL, iPostDataLength)
            ' The login form cookie carries the target host and path from LoginFormCookieValue.
            ' Its scope is path / on .vendor.example, so it goes with the POST to either login
            ' host.
            hrLoginRequest.CookieContainer.Add(New Cookie(COOKIE_LOGIN_FORM_NAME, LoginFormCookieValue, "/", ".vendor.example"))
            Dim strStatus As String = String.Empty
            ' strStatus is filled by postHttpData; below, only the response's status code and
            ' cookies are examined.
            Dim hrLoginResponse As HttpWebResponse = iu.postHttpData(hrLoginRequest, yPostDataBuffer, strStatus)

            ' Set default state of bFoundLoginCookie to indicate that the cookie was found
            bFoundLoginCookie = True

            ' If a redirect, look for two cookies
            If (hrLoginResponse.StatusCode = HttpStatusCode.Found) Then

                ' Look for two special cookies

                For Each c As Cookie In hrLoginResponse.Cookies
                    ' Only the redirect's cookies are scanned. If several ObSSOCookie entries
                    ' arrive, the last one without the logout value is kept.
                    If (c.Name = COOKIE_DATA_NAME) Then

                        ' Throw out logout value
                        If (c.Value <> COOKIE_LOGOUT_VALUE) Then

                            ' Found session cookie
                            ckSessionCookie = c
                            lrResult = LoginResult.SUCCESS

                        End If

                    ElseIf (c.Name = COOKIE_LOGIN_FORM_NAME) Then

                        ' Look for "DONE" value of the login form cookie
                        ' Login form varies depending on whether username/password is accepted or not
                        If (c.Value = COOKIE_DONE_VALUE) Then

                            ' Found login form cookie
                            bFoundLoginCookie = True

                        End If

                    End If
                Next

                ' If the login cookie was not found, or IBM SSO didn't set the session cookie,
                ' it's a failed login
                If (Not bFoundLoginCookie) Or (lrResult <> LoginResult.SUCCESS) Then

                    ' Make sure no sesion cookie goes through
                    ckSessionCookie = Nothing

                    ' Set the login result
                    ' This will be a fine point; the current method can't determine whether the password
                    ' is incorrect, or whether the username is unknown
                    ' In general we can assume that the password is incorrect, and that the username is good
                    lrResult = LoginResult.INVALID_PASSWORD

                Else

                    ' Set any cached cookies necessary for WebBrowser control
                    bWebBrowserLogin = setWebBrowserLoginCookie()

                End If

            Else

                ' A failure to be redirected suggest a loss of Internet connaction
                lrResult = LoginResult.CANT_CONNECT

            End If

            hrLoginResponse.Close()

            ' Unhook SSL callback
            iu.restoreHttpsCallback()

        Catch ex As Exception
            ' Make sure we know something went wrong
            lrResult = LoginResult.CANT_CONNECT

        End Try

        Return lrResult
    End Function

    '-------------------------------------------------------------------------------
    ' Network and SSO cookie-based context detection
    '-------------------------------------------------------------------------------

    ' Returns the login context based on the SSO cookie
    Public Function detectContext(Optional ByVal bSkipNetworkCheck As Boolean = False) As LoginContext
        ' The cached lcContext is reset to UNKNOWN on every call, so skipping the network check
        ' returns UNKNOWN and discards any earlier result.
        Dim iu As InternetUtil
        Dim ck As Cookie
        Dim strResponse As String

        ' This is pretty ugly, so it's always worth our while to cache this value
        lcContext = LoginContext.UNKNOWN

        ' Do some network detection ONLY if allowed
        If (bSkipNetworkCheck = False) Then

            ' Test to see if we can detect anything using the SSO cookie
            iu = InternetUtil.Instance
            ' The current session cookie is sent with both probes; before a login it may be
            ' Nothing.
            ck = SessionCookie
            strResponse = Nothing

            ' See if we can get to the internal context
            If (bForceExternalContext = False) Then
                ' Any non-empty answer from the intranet page counts as being inside the network.
                ' Nothing or an empty string leaves the context UNKNOWN, so the external probe
                ' runs next.
                strResponse = iu.getHttpResponse(URL_INTERNAL_CONTEXT, ck)
                If (strResponse IsNot Nothing) Then
                    If (strResponse.Length > 0) Then
                        lcContext = LoginContext.INTERNAL
                    End If
                End If
            End If

            ' Check external context only if internal context not reached
            If (lcContext = LoginContext.UNKNOWN) Then
                ' The external probe fetches a static XML file, and a non-empty reply means
                ' EXTERNAL. Otherwise the result stays UNKNOWN and getContextAndLogin skips the
                ' login. Example: off the corporate network the intranet request yields nothing,
                ' and this reply sets EXTERNAL.
                strResponse = iu.getHttpResponse(URL_EXTERNAL_CONTEXT, ck)
                If (strResponse IsNot Nothing) Then
                    If (strResponse.Length > 0) Then
                        lcContext = LoginContext.EXTERNAL
                    End If
                End If
            End If
        End If

        Return lcContext
    End Function

    '-------------------------------------------------------------------------------
    ' Get environment dump
    '-------------------------------------------------------------------------------

    ' Returns the environent dump directly from the service
    Private Function getEnvDumpAndUserType(Optional ByVal bSkipNetworkCheck As Boolean = False) As String

        ' Whitelist of environment keys. Lines with any other HTTP_ key are left out of both the
        ' dictionary and the summary.
        Dim strInterestedCookies As List(Of String) = New List(Of String)
        strInterestedCookies.Add("HTTP_AGREEMENTTYPE")
        strInterestedCookies.Add("HTTP_CONTACT_ENTITLEMENT")
        strInterestedCookies.Add("HTTP_CRMCUSTOMERTYPE")
        strInterestedCookies.Add("HTTP_CUSTOMERTYPE")
        strInterestedCookies.Add("HTTP_FIRSTNAME")
        strInterestedCookies.Add("HTTP_LASTNAME")
        strInterestedCookies.Add("HTTP_OEMPARTNER")
        strInterestedCookies.Add("HTTP_SM_USERDN")
        strInterestedCookies.Add("HTTP_COMPANYNAME")
        strInterestedCookies.Add("HTTP_SITENAME")
        strInterestedCookies.Add("HTTP_MAIL")
        strInterestedCookies.Add("HTTP_LOGIN")
        strInterestedCookies.Add("HTTP_UID")
        strInterestedCookies.Add("HTTP_VANPERSONID")
        strInterestedCookies.Add("HTTP_SECURE_PERSON")

        Dim strKeyValueList As List(Of String) = New List(Of String)
        Dim dictHTTP_Cookies As Dictionary(Of String, String) = New Dictionary(Of String, String)
        dictHTTP_Cookies.Clear()

        ' The dump is requested with the session cookie, so it describes the signed-in user. If
        ' the response is Nothing, no keys are collected and the user type comes out UNKNOWN.
        Dim strResponse As String = InternetUtil.Instance.getHttpResponse(ENVDUMP_URL, SessionCookie)
        If (strResponse IsNot Nothing) Then
            ' The response is split on line feeds only, and each line is matched on its own.
            Dim lines() As String = strResponse.Split(vbLf)

            For Each line As String In lines
                ' The key is HTTP_ followed by capitals and underscores, then a colon and
                ' whitespace; the rest of the line is the value. Example: HTTP_SITENAME: North
                ' gives key HTTP_SITENAME and value North, while a lowercase or unprefixed key
                ' does not match.
                Dim StringList As Regex = New Regex("^(?<Key>HTTP_[A-Z_]+):\s+(?<Value>.*)")
                If StringList.IsMatch(line) Then
                    Dim result As Match = StringList.Match(line)
                    Dim key As String = result.Groups.Item("Key").Value
                    Dim value As String = result.Groups.Item("Value").Value

                    ' Matching lines are also kept whole in strKeyValueList, in response order,
                    ' for the summary.
                    If strInterestedCookies.Contains(key) Then
                        dictHTTP_Cookies.Add(key, value)
                        strKeyValueList.Add(line)
                    End If

                End If
            Next

        End If

        ' DetermineLoginUserType stores the type in utUserType, which UserTypeString reads on the
        ' next line, so this call must come first.
        Dim user As UserType = DetermineLoginUserType(dictHTTP_Cookies)
        ' The summary is UserType: followed by the type name, then each kept line joined with &,
        ' for example UserType: Employee&HTTP_SITENAME: North. The whole string is URL-encoded, so
        ' spaces become + and & becomes %26.
        Dim strCompiledEnvDump As String = "UserType: " & UserTypeString
        For Each s In strKeyValueList
            strCompiledEnvDump = strCompiledEnvDump & "&" & s
        Next

        Return HttpUtility.UrlEncode(strCompiledEnvDump)

    End Function

    Private Function DetermineLoginUserType(ByVal dictEnvDump As Dictionary(Of String, String)) As UserType
        Dim agreementType As String = String.Empty
        Dim customerType As String = String.Empty
        Dim oemPartner As String = String.Empty
        Dim loginType As String = String.Empty
        Dim intext As String = String.Empty
        Dim vanPersonId As String = String.Empty

        ' Reset first, so any path that matches no rule leaves UNKNOWN. loginType is reused as the
        ' out variable for every lookup.
        utUserType = UserType.UNKNOWN

        If dictEnvDump.TryGetValue("HTTP_SM_USERDN", loginType) Then
            ' The distinguished name decides internal or external:
            ' uid=x,ou=internal,o=vendor.example gives internal. A missing key or a DN in another
            ' form leaves intext empty and the result UNKNOWN.
            Dim rgxExpression = New Regex("uid=\S+,ou=(?<intext>internal|external),o=vendor.example")
            If rgxExpression.IsMatch(loginType) Then
                intext = rgxExpression.Match(loginType).Groups("intext").Value
            End If
        End If

        If dictEnvDump.TryGetValue("HTTP_AGREEMENTTYPE", loginType) Then
            agreementType = loginType
        End If

        ' A missing key leaves its value empty, which the comparisons below treat as no match.
        If dictEnvDump.TryGetValue("HTTP_CRMCUSTOMERTYPE", loginType) Then
            customerType = loginType
        End If

        If dictEnvDump.TryGetValue("HTTP_OEMPARTNER", loginType) Then
            oemPartner = loginType
        End If

        If dictEnvDump.TryGetValue("HTTP_VANPERSONID", loginType) Then
            vanPersonId = loginType
        End If

        ' Internal users are split by the first character of VANPERSONID: 9 makes a CONTRACTOR,
        ' and anything else, including an empty ID, makes an EMPLOYEE.
        If (StringComparer.InvariantCultureIgnoreCase.Compare(intext, "internal") = 0) Then
            If Left(vanPersonId, 1) = "9" Then
                utUserType = UserType.CONTRACTOR
            Else
                utUserType = UserType.EMPLOYEE
            End If

        ElseIf (StringComparer.InvariantCultureIgnoreCase.Compare(intext, "external") = 0) Then
            ' External users are checked in a fixed order, so a RESELLER customer type gives
            ' PARTNER even when an OEM partner is also set.
            If (StringComparer.InvariantCultureIgnoreCase.Compare(customerType, "RESELLER") = 0) Then
                utUserType = UserType.PARTNER
            ElseIf (StringComparer.InvariantCultureIgnoreCase.Compare(oemPartner, "NONE") <> 0) And (oemPartner.Length > 0) Then
                ' Any non-empty OEMPARTNER other than NONE, compared without regard to case, gives
                ' OEM.
                utUserType = UserType.OEM
            ElseIf (StringComparer.InvariantCultureIgnoreCase.Compare(customerType, "End User") = 0) Then
                ' Only an End User customer type, compared without regard to case, gives CUSTOMER;
                ' other external profiles remain UNKNOWN.
                utUserType = UserType.CUSTOMER
            End If
        End If

        Return utUserType
    End Function


End Class
