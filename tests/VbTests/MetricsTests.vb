Imports System.IO
Imports com.galdalor.pelnevan.synergy.metrics

Public Class MetricsTests
    <Fact>
    Public Sub EachMetricCallAppendsALine()
        Dim strFile As String = SynergyMetricsLog.Instance.FileName
        Assert.EndsWith(Path.Combine("data", "SynergyMetrics.dat"), strFile)
        Dim nBefore As Integer = If(File.Exists(strFile), File.ReadAllLines(strFile).Length, 0)
        Assert.True(SynergyMetricsLog.logData("vbtests", 7, 2, "x y"))
        Dim lines() As String = File.ReadAllLines(strFile)
        Assert.Equal(nBefore + 1, lines.Length)
        Dim fields() As String = lines.Last().Split(ControlChars.Tab)
        Assert.Equal({"vbtests", "7", "2", "x y"}, fields.Skip(1))
        Dim nNow As Long = CLng((DateTime.UtcNow - New DateTime(1970, 1, 1)).TotalSeconds)
        Assert.InRange(CLng(fields(0)), nNow - 5, nNow)
    End Sub
End Class
