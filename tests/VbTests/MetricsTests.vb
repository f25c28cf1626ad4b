' Checks the metrics log. Each logData call appends one tab-separated line to
' data\SynergyMetrics.dat, starting with the current Unix time in seconds. Posting the log to a
' local HTTP listener sends the user name and an encoded metrics body, and afterwards one line is
' left in the file. NoKeys is a licensing adaptor with no activation key and no licence keys,
' handed to the poster.
Imports System.IO
Imports com.galdalor.pelnevan.synergy.metrics

Public Class MetricsTests
    <Fact>
    Public Sub EachMetricCallAppendsALine()
        Dim strFile As String = SynergyMetricsLog.Instance.FileName
        Assert.EndsWith(Path.Combine("data", "SynergyMetrics.dat"), strFile)
        ' The file may not exist yet, and counting lines before and after isolates this call's
        ' line.
        Dim nBefore As Integer = If(File.Exists(strFile), File.ReadAllLines(strFile).Length, 0)
        Assert.True(SynergyMetricsLog.logData("vbtests", 7, 2, "x y"))
        Dim lines() As String = File.ReadAllLines(strFile)
        Assert.Equal(nBefore + 1, lines.Length)
        Dim fields() As String = lines.Last().Split(ControlChars.Tab)
        ' Skip(1) drops the time stamp; the numbers come back as text, and "x y" keeps its space
        ' because only tabs split fields.
        Assert.Equal({"vbtests", "7", "2", "x y"}, fields.Skip(1))
        Dim nNow As Long = CLng((DateTime.UtcNow - New DateTime(1970, 1, 1)).TotalSeconds)
        ' The stamp must fall within the five seconds before now; for example, now = 1000 accepts
        ' 995 to 1000.
        Assert.InRange(CLng(fields(0)), nNow - 5, nNow)
    End Sub

    Private Class NoKeys
        Inherits com.galdalor.pelnevan.synergy.common.LicensingAdaptor
        Public Overrides Function isSynergyActivated() As Boolean
            Return False
        End Function
        Public Overrides Function getActivationKey() As String
            Return ""
        End Function
        Public Overrides Function getLicenseKeys() As ArrayList
            Return New ArrayList
        End Function
        Public Overrides Function getLicenseUser() As String
            Return "DOM\user"
        End Function
        Public Overrides Function getLicenseUserFullName() As String
            Return "User"
        End Function
        Public Overrides Function revokeActivationKey() As Boolean
            Return False
        End Function
        Public Overrides Function revokeLicenseKey(ByVal strKey As String) As Boolean
            Return False
        End Function
        Public Overrides Function revokeKeys(ByVal arrKeys() As String) As Integer
            Return 0
        End Function
    End Class

    <Fact>
    Public Sub PostingSendsTheEncryptedLogAndThenClearsIt()
        SynergyMetricsLog.logData("vbtests", 9)
        ' Random.Next excludes its upper bound, so the port lies in 20000–29999, which lowers the
        ' chance of clashing with another listener.
        Dim nPort As Integer = New Random().Next(20000, 30000)
        Dim listener As New Net.HttpListener
        listener.Prefixes.Add(String.Format("http://127.0.0.1:{0}/", nPort))
        listener.Start()
        Dim strBody As String = Nothing
        ' The worker answers exactly one request and keeps its body, while postData blocks this
        ' thread until the reply comes.
        Dim server = Threading.Tasks.Task.Run(Sub()
                                                   Dim ctx As Net.HttpListenerContext = listener.GetContext()
                                                   strBody = New StreamReader(ctx.Request.InputStream).ReadToEnd()
                                                   ctx.Response.Close()
                                               End Sub)
        Dim post As New SynergyMetricsPost(New NoKeys)
        Assert.True(post.postData(SynergyMetricsLog.Instance, String.Format("http://127.0.0.1:{0}/PostMetrics/PostMetrics.ashx", nPort)))
        server.Wait()
        listener.Stop()
        Assert.Contains("<UserName>DOM\user</UserName>", strBody)
        ' The metrics element must hold at least 20 characters with no markup inside.
        Assert.Matches("<Metrics>[^<]{20,}</Metrics>", strBody)
        Dim lines() As String = File.ReadAllLines(SynergyMetricsLog.Instance.FileName)
        ' Afterwards the file holds a single line, however many were logged before the post.
        Assert.Equal(1, lines.Length)
    End Sub
End Class
