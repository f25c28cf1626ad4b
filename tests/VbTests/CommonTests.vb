' Exercises the common library's singletons and modules against real files, timers, windows and
' network calls. The network tests point the default web proxy, or a helper's proxy server, at a
' local listener that answers as the remote sites would, so each request can be recorded and
' answered in process. State shared between tests on the singletons, such as the session cookie,
' the default proxy and XDG_CONFIG_HOME, is put back in Finally blocks so a failed assert does not
' leak into the next test.
Imports System.IO
Imports com.galdalor.pelnevan.synergy.common

Public Class CommonTests
    <Fact>
    Public Sub SettingsRoundTripThroughTheIniFileKeepsEachType()
        Dim ss As SynergySettings = SynergySettings.Instance
        ss.setValue("VbTests", "bFlag", True)
        ss.setValue("VbTests", "nCount", 42)
        ' The value contains an equals sign and a space, which must survive being written as an
        ' INI line and read back.
        ss.setValue("VbTests", "strName", "a=b c")
        ss.setValue("VbTests", "strGone", "x")
        ss.save()
        ' Setting a key to Nothing and saving again removes it from the file, so after load it
        ' reads as Nothing.
        ss.setValue("VbTests", "strGone", Nothing)
        ss.save()
        ' load rereads the file, so the asserts check values that went through text, with Boolean,
        ' Integer and String types restored.
        ss.load()
        Assert.Equal(True, ss.getValue("VbTests", "bFlag"))
        Assert.Equal(42, ss.getValue("VbTests", "nCount"))
        Assert.Equal("a=b c", ss.getValue("VbTests", "strName"))
        Assert.Null(ss.getValue("VbTests", "strGone"))
        Assert.Contains("[VbTests]", File.ReadAllText(Path.Combine(ss.DataDirectory, "SynergySettings.ini")))
    End Sub

    <Fact>
    Public Sub IniFileReadsNamesWithoutRegardToCase()
        Dim strFile As String = Path.GetTempFileName()
        ' A comment line comes first, and section and keys are later read in other casing, with
        ' spaces around one equals sign.
        File.WriteAllLines(strFile, {"; comment", "[Main]", "Size = 12", "Name=x"})
        Dim ini As New IniFile(strFile)
        Assert.Equal(12, ini.GetInteger("MAIN", "size", -1))
        Assert.Equal(-1, ini.GetInteger("Main", "missing", -1))
        ' Keys come back in file order with their written case, though the section is asked for in
        ' lower case.
        Assert.Equal(New List(Of String) From {"Size", "Name"}, ini.GetSectionKeys("main"))
        Assert.True(ini.DeleteSection("Main"))
        ' Deleting the only section leaves GetSectionNames returning Nothing rather than an empty
        ' list.
        Assert.Null(ini.GetSectionNames())
        File.Delete(strFile)
    End Sub

    <Fact>
    Public Sub UsageCounterAddsIdleStretchesOnly()
        Dim uc As New UsageTimeCounter
        ' Before start, an idle report is ignored and returns False.
        Assert.False(uc.handleIdleChanged(True, 0))
        uc.start(False)
        Threading.Thread.Sleep(1200)
        ' After 1.2 s running, an idle report is taken and returns True; a repeat while already
        ' idle changes nothing and returns False.
        Assert.True(uc.handleIdleChanged(True, 1))
        Assert.False(uc.handleIdleChanged(True, 1))
        Assert.True(uc.handleIdleChanged(False))
        ' The total lands between 1 and 2, so the amount reported as already idle with the change
        ' is counted in.
        Assert.InRange(uc.TotalIdleTime, 1L, 2L)
        ' idle time reported from before the start counts only from the start
        Assert.True(uc.handleIdleChanged(True, 100000))
        Assert.True(uc.handleIdleChanged(False, 0))
        Dim parts() As String = uc.getMetricsValue().Split(" "c)
        ' 100000 is far more than the time since start, yet the second field of the metrics text
        ' must still not be negative.
        Assert.True(CLng(parts(1)) >= 0, uc.getMetricsValue())
    End Sub

    <Fact>
    Public Sub UnixTimeCountsFrom1970()
        ' Seconds since the epoch, with 2 seconds of slack on each side for the gap between the
        ' two clock reads.
        Dim nExpected As Long = CLng((DateTime.UtcNow - New DateTime(1970, 1, 1)).TotalSeconds)
        Assert.InRange(CLng(TimeUtil.getUnixTime()), nExpected - 2, nExpected + 2)
        Dim dt As New DateTime(2020, 5, 6, 7, 8, 9, DateTimeKind.Local)
        ' A whole-second local time converts to Unix time and back to an equal DateTime.
        Assert.Equal(dt, TimeUtil.convertFromUnixTime(TimeUtil.convertToUnixTime(dt)))
    End Sub

    <Fact>
    Public Sub LicensingIdIsBuiltWithoutWmi()
        Dim si As SystemInfo = SystemInfo.Instance
        Assert.NotEqual("", CStr(si.ComputerId))
        ' The licensing id is the computer, drive and user ids joined by backslashes and
        ' lowercased.
        Assert.Equal(CStr(si.LicensingId), String.Format("{0}\{1}\{2}", si.ComputerId, si.HardDriveId, si.UserId).ToLower())
    End Sub

    <Fact>
    Public Sub HtmlMessageBoxReturnsTheClickedButton()
        ' Clicking the AcceptButton as soon as the box shows makes ShowDialog return 1, the index
        ' also passed as the fourth argument.
        Dim box As New HtmlMessageBox("Title", "<b>Text</b>", {"Yes", "No"}, 1)
        AddHandler box.Shown, Sub() CType(box.AcceptButton, Button).PerformClick()
        Assert.Equal(1, box.ShowDialog())
        ' Closing the box without any button gives -1.
        Assert.Equal(-1, HtmlMessageBoxClosedBy(Sub(f) f.Close()))
    End Sub

    ''' <summary>
    ''' Shows a two-argument box modally, lets the caller's action close it from its Shown event and
    ''' returns what ShowDialog gives.
    ''' </summary>
    Private Function HtmlMessageBoxClosedBy(ByVal closer As Action(Of Form)) As Integer
        Dim box As New HtmlMessageBox("Title", "Text")
        AddHandler box.Shown, Sub() closer(box)
        Return box.ShowDialog()
    End Function

    <Fact>
    Public Sub IdleTimeIsMeasuredUnderMono()
        ' Idle time only has to be a non-negative count.
        Assert.InRange(modWinUtil.GetSystemIdleTime(), 0L, Long.MaxValue)
        Using f As New Form
            f.Show()
            ' The result must agree with ActiveForm for the shown form, whichever way focus went.
            Assert.Equal(Form.ActiveForm Is f, modWinUtil.IsForegroundWindow(f))
        End Using
    End Sub

    <Fact>
    Public Sub FileAssociationIsSetAndThenFound()
        Assert.True(RegistryUtil.setFileAssociations())
        Assert.True(RegistryUtil.checkFileAssociations())
    End Sub

    <Fact>
    Public Sub PortfolioTreeSurvivesExportAndImport()
        Dim tv As New TreeView
        Dim root As TreeNode = tv.Nodes.Add("My Portfolio")
        root.Tag = "nodeRoot"
        ' The child text holds angle brackets, which the XML must escape and restore; Tag and
        ' ImageIndex travel with the node.
        root.Nodes.Add(New TreeNode("Site <A>") With {.Tag = "nodeFolder", .ImageIndex = 3})
        Dim strFile As String = Path.GetTempFileName()
        modXmlExport.saveTreeViewAsXML(tv, strFile, "portfolio.xsd")
        Dim tv2 As New TreeView
        modXmlImport.loadTreeViewFromXML(tv2, strFile)
        Assert.Equal("My Portfolio", tv2.Nodes(0).Text)
        Assert.Equal("Site <A>", tv2.Nodes(0).Nodes(0).Text)
        Assert.Equal("nodeFolder", tv2.Nodes(0).Nodes(0).Tag)
        Assert.Equal(3, tv2.Nodes(0).Nodes(0).ImageIndex)
        File.Delete(strFile)
    End Sub

    <Fact>
    Public Sub ContextIsExternalWhenOnlyThePublicSiteAnswers()
        WithProxyServer(Sub(ctx)
                            ' Only the public site's host gets 200 and every other host 404, so
                            ' detection lands on the external context.
                            ctx.Response.StatusCode = If(ctx.Request.Url.Host = "synergy.vendor.example", 200, 404)
                            Dim reply() As Byte = Text.Encoding.UTF8.GetBytes("<SynergyVersion />")
                            ' Setting ContentLength64 before writing sends a fixed-length body.
                            ctx.Response.ContentLength64 = reply.Length
                            ctx.Response.OutputStream.Write(reply, 0, reply.Length)
                        End Sub,
                        Sub()
                            ' Asked again, as each Tools › Attempt Reset User Context does: every answer frees its connection.
                            For i As Integer = 1 To 3
                                Assert.Equal(LoginUtil.LoginContext.EXTERNAL, CType(LoginUtil.Instance, LoginUtil).detectContext())
                            Next
                            Assert.Equal("External, not signed in", LoginUtil.Instance.ContextString)
                        End Sub)
    End Sub

    ' Sign-in posts the form over https through the proxy's tunnel, checking the certificate (trusted
    ' here the way the README's start step does, in a store of its own); a redirect without a session
    ' cookie is a wrong password, and no session is kept. With a session the user's type is read from
    ' the environment dump asked for with that session.
    <Fact>
    Public Sub LoginRedirectedWithoutASessionIsAWrongPassword()
        ' A fresh directory holds the certificate files; pointed to by XDG_CONFIG_HOME it also
        ' holds the user certificate store that cert-sync fills.
        Dim strDir As String = Path.Combine(Path.GetTempPath(), "login" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(strDir)
        Dim oldConfig As String = Environment.GetEnvironmentVariable("XDG_CONFIG_HOME")
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", strDir)
        ' In order: make a self-signed key and certificate for the wildcard name, pack them into a
        ' PFX with an empty password for SslStream, and add the certificate to the user store.
        For Each strArgs As String In {"openssl req -x509 -newkey rsa:2048 -nodes -subj /CN=t -addext subjectAltName=DNS:*.vendor.example -keyout k.pem -out c.pem",
                                       "openssl pkcs12 -export -legacy -passout pass: -inkey k.pem -in c.pem -out c.pfx", "cert-sync --user c.pem"}
            ' Each command is split at its first space into program and arguments, and runs to
            ' completion in the directory before the next starts.
            Process.Start(New ProcessStartInfo(strArgs.Split(" "c)(0), strArgs.Substring(strArgs.IndexOf(" "c))) With {.WorkingDirectory = strDir, .UseShellExecute = False}).WaitForExit()
        Next
        ' Port 0 lets the system pick a free port, read back later for the proxy address.
        Dim listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        listener.Start()
        Dim strPosted As String = Nothing
        ' Reads one byte at a time up to the blank line that ends the headers, so no body byte is
        ' consumed; it works on the plain socket and on the TLS stream.
        Dim readHead = Function(s As Stream) As String
                           Dim sb As New Text.StringBuilder
                           Do Until sb.ToString().EndsWith(vbCrLf & vbCrLf) : sb.Append(ChrW(s.ReadByte())) : Loop
                           Return sb.ToString()
                       End Function
        ' The text length is used as the byte count, which matches because ASCII has one byte per
        ' character.
        Dim write = Sub(s As Stream, strText As String) s.Write(Text.Encoding.ASCII.GetBytes(strText), 0, strText.Length)
        ' The server runs on a pool thread and handles one connection at a time: it answers the
        ' proxy CONNECT, then speaks TLS inside the tunnel.
        Dim server = Threading.Tasks.Task.Run(Sub()
                                                   Do
                                                       Using client As Net.Sockets.TcpClient = listener.AcceptTcpClient()
                                                           Dim strConnect As String = readHead(client.GetStream())
                                                           write(client.GetStream(), "HTTP/1.1 200 Connection established" & vbCrLf & vbCrLf)
                                                           Dim tls As New Net.Security.SslStream(client.GetStream())
                                                           tls.AuthenticateAsServer(New Security.Cryptography.X509Certificates.X509Certificate2(Path.Combine(strDir, "c.pfx"), ""))
                                                           Dim strHead As String = readHead(tls)
                                                           ' A tunnel to the support site is the
                                                           ' environment-dump request; it gets the user's
                                                           ' attributes only when the session cookie s1 is
                                                           ' sent, otherwise an empty body.
                                                           If strConnect.StartsWith("CONNECT support.vendor.example:443") Then
                                                               Dim strEnv As String = If(strHead.Contains("ObSSOCookie=s1"), "HTTP_SM_USERDN: uid=jdoe,ou=external,o=vendor.example" & vbLf & "HTTP_CRMCUSTOMERTYPE: End User" & vbLf, "")
                                                               write(tls, "HTTP/1.1 200 OK" & vbCrLf & "Content-Length: " & strEnv.Length & vbCrLf & vbCrLf & strEnv)
                                                               Continue Do
                                                           End If
                                                           ' A request with Expect: 100-continue waits for this
                                                           ' interim reply before sending its body.
                                                           If strHead.Contains("100-continue") Then write(tls, "HTTP/1.1 100 Continue" & vbCrLf & vbCrLf)
                                                           ' Body size comes from Content-Length; a VB array
                                                           ' bound is the last index, hence the minus 1.
                                                           Dim body(CInt(Text.RegularExpressions.Regex.Match(strHead, "Content-Length: (\d+)").Groups(1).Value) - 1) As Byte
                                                           For i As Integer = 0 To body.Length - 1 : body(i) = CByte(tls.ReadByte()) : Next
                                                           ' The request target and the form body are kept,
                                                           ' joined by a space, for the assertion.
                                                           strPosted = strHead.Split(" "c)(1) & " " & Text.Encoding.ASCII.GetString(body)
                                                           ' A 302 is sent either way; only the cookie
                                                           ' separates a good password from a wrong one.
                                                           Dim strSession As String = If(strPosted.Contains("password=secret"), "Set-Cookie: ObSSOCookie=s1; path=/; domain=.vendor.example" & vbCrLf, "")
                                                           write(tls, "HTTP/1.1 302 Found" & vbCrLf & strSession & "Location: https://login.vendor.example/" & vbCrLf & "Content-Length: 0" & vbCrLf & vbCrLf)
                                                       End Using
                                                   Loop
                                               End Sub)
        Dim oldProxy As Net.IWebProxy = Net.WebRequest.DefaultWebProxy
        ' The second argument bypasses the proxy for local addresses only, so requests for the
        ' remote names still reach the listener.
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy(String.Format("http://127.0.0.1:{0}/", CType(listener.LocalEndpoint, Net.IPEndPoint).Port), True)
        Try
            Assert.Equal(LoginUtil.LoginResult.INVALID_PASSWORD, CType(LoginUtil.Instance, LoginUtil).login("jdoe", "p&w"))
            ' The ampersand in the password is form-encoded as %26.
            Assert.Equal("/galdalor_action.html user=jdoe&password=p%26w&action=login&postpreservationdata=", strPosted)
            Assert.False(LoginUtil.Instance.Authenticated)
            Assert.Equal(LoginUtil.LoginResult.SUCCESS, CType(LoginUtil.Instance, LoginUtil).login("jdoe", "secret"))
            ' The private method is invoked directly with False so the user type is read from the
            ' dump fetched with the new session.
            GetType(LoginUtil).GetMethod("getEnvDumpAndUserType", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(LoginUtil.Instance, {False})
            Assert.Equal(LoginUtil.UserType.CUSTOMER, LoginUtil.Instance.Type)
        Finally
            ' Clearing the private session cookie keeps the signed-in state from reaching other
            ' tests that use the singleton.
            GetType(LoginUtil).GetField("ckSessionCookie", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(LoginUtil.Instance, Nothing)
            Net.WebRequest.DefaultWebProxy = oldProxy
            Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", oldConfig)
            listener.Stop()
            Directory.Delete(strDir, True)
        End Try
    End Sub

    ' Publishing (which needs a session, set here as a sign-in leaves it) posts the solution to the
    ' Environments Library proxy and reads the publish status from its answer.
    <Fact>
    Public Sub PublishPostsTheSolutionAndReadsItsStatus()
        Dim strPosted As String = Nothing
        Dim session As Reflection.FieldInfo = GetType(LoginUtil).GetField("ckSessionCookie", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        ' Planting the cookie directly gives publish the session it requires without signing in.
        session.SetValue(LoginUtil.Instance, New Net.Cookie("ObSSOCookie", "s1", "/", ".vendor.example"))
        Try
            WithProxyServer(Sub(c)
                                ' Records host, path with query and body, so the assertion sees
                                ' the service chosen in the query and the encoded solution.
                                strPosted = c.Request.Url.Host & c.Request.Url.PathAndQuery & " " & New StreamReader(c.Request.InputStream).ReadToEnd()
                                Dim body() As Byte = Text.Encoding.UTF8.GetBytes("<Response><Data><Service name=""publish"" status=""SUCCESS""/></Data></Response>")
                                c.Response.OutputStream.Write(body, 0, body.Length)
                            End Sub,
                            Sub()
                                Dim pr As EnvLibUtil.PublishResponse = CType(EnvLibUtil.Instance, EnvLibUtil).publish("<Solution/>")
                                ' The solution is sent form-encoded with lowercase hex escapes,
                                ' %3c for the opening bracket and %2f for the slash.
                                Assert.Equal("elproxy.example/willows/elproxy?service=publish data=%3cSolution%2f%3e", strPosted)
                                ' The SUCCESS status on the publish service element sets
                                ' bEnvLibReturnStatus.
                                Assert.True(pr.bEnvLibReturnStatus)
                            End Sub)
        Finally
            ' Removes the planted session whether or not the asserts passed.
            session.SetValue(LoginUtil.Instance, Nothing)
        End Try
    End Sub
End Class
