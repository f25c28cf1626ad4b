''' <summary>
''' Runs a test's body with every web request going through a local server, as the program's
''' http_proxy setting sends them; the server answers each request with the given handler.
''' </summary>
Module ProxyServer
    Sub WithProxyServer(ByVal answer As Action(Of Net.HttpListenerContext), ByVal body As Action)
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start() : Dim iPort As Integer = CType(probe.LocalEndpoint, Net.IPEndPoint).Port : probe.Stop()
        Dim listener As New Net.HttpListener
        listener.Prefixes.Add(String.Format("http://*:{0}/", iPort))
        listener.Start()
        Threading.Tasks.Task.Run(Sub()
                                     Try
                                         While True
                                             Dim ctx As Net.HttpListenerContext = listener.GetContext()
                                             answer(ctx)
                                             ctx.Response.Close()
                                         End While
                                     Catch ex As Exception ' the listener was stopped
                                     End Try
                                 End Sub)
        Dim oldProxy As Net.IWebProxy = Net.WebRequest.DefaultWebProxy
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy(String.Format("http://127.0.0.1:{0}/", iPort), True)
        Try
            body()
        Finally
            Net.WebRequest.DefaultWebProxy = oldProxy
            listener.Stop()
        End Try
    End Sub
End Module
