using System;
using System.Diagnostics;
using System.IO;
using System.Net;
using System.Text;
using Xunit;

namespace CsTests
{
    public class BootstrapTests
    {
        static string AppDir => Path.GetFullPath(Path.Combine(AppContext.BaseDirectory, "../../../out"));

        [Fact]
        public void StartAsksTheUpdateServerForItsManifest()
        {
            int port = 18000 + new Random().Next(1000);
            using (var listener = new HttpListener())
            {
                listener.Prefixes.Add($"http://*:{port}/");
                listener.Start();
                var psi = new ProcessStartInfo("mono", "\"" + Path.Combine(AppDir, "GaldaLor Synergy.exe") + "\"") { UseShellExecute = false, WorkingDirectory = AppDir };
                psi.EnvironmentVariables["http_proxy"] = $"http://127.0.0.1:{port}";
                psi.EnvironmentVariables["MONO_IOMAP"] = "all";
                using (var program = Process.Start(psi))
                {
                    try
                    {
                        var wait = listener.BeginGetContext(null, null);
                        Assert.True(wait.AsyncWaitHandle.WaitOne(TimeSpan.FromSeconds(60)), "the program asked for no manifest");
                        var context = listener.EndGetContext(wait);
                        Assert.Equal("synergy-updates.example/SynergyVersion.xml", context.Request.Url.Host + context.Request.Url.AbsolutePath);
                        byte[] body = Encoding.UTF8.GetBytes("<SynergyVersion/>");
                        context.Response.OutputStream.Write(body, 0, body.Length);
                        context.Response.Close();
                    }
                    finally
                    {
                        if (!program.HasExited) program.Kill();
                    }
                }
            }
        }
    }
}
