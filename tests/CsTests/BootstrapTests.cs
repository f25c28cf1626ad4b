/*
 * Runs the built program under Mono with its HTTP proxy pointed at a local HttpListener, which
 * stands in for the update server. The listener answers two requests in order: first the version
 * manifest, then the patch file. The patch body is built by Egp, gzip-compressed and encrypted
 * with a key made from the patch URL. The test then polls the disk until the old file is replaced
 * and its backup holds the earlier text.
 */
using System;
using System.Diagnostics;
using System.IO;
using System.IO.Compression;
using System.Net;
using System.Security.Cryptography;
using System.Text;
using System.Threading;
using com.galdalor.pelnevan.synergy.bootstrap;
using Xunit;

namespace CsTests
{
    public class BootstrapTests
    {
        /// <summary>
        /// Three levels up from the test binary, then out, is where the built program and its files
        /// sit.
        /// </summary>
        static string AppDir => Path.GetFullPath(Path.Combine(AppContext.BaseDirectory, "../../../out"));

        /// <summary>
        /// The manifest names a single patch whose URL path is the second request the listener
        /// expects; LocalFile matches the file the test writes as "old".
        /// </summary>
        const string Manifest = "<SynergyVersion><Patch><Version>9.0.0.0</Version><CompareFile>PatchTest.txt</CompareFile>"
            + "<CompareSize>1</CompareSize><PatchURL>http://synergy-updates.example/PatchTest.txt.egp</PatchURL>"
            + "<LocalFile>PatchTest.txt</LocalFile><Description>test patch</Description></Patch></SynergyVersion>";

        // The start runs the update check: it reads the manifest, downloads the newer patch in its
        // encrypted and compressed form, and puts it in place of the old file, keeping a backup.
        [Fact]
        public void StartFetchesTheManifestAndAppliesANewerPatch()
        {
            string local = Path.Combine(AppDir, "PatchTest.txt");
            File.WriteAllText(local, "old");
            // Random port in 18000 to 18999, so runs that overlap are less likely to collide on
            // the listener.
            int port = 18000 + new Random().Next(1000);
            using (var listener = new HttpListener())
            {
                // The wildcard host lets the listener accept requests whatever Host header the
                // program sends through the proxy.
                listener.Prefixes.Add($"http://*:{port}/");
                listener.Start();
                var psi = new ProcessStartInfo("mono", "\"" + Path.Combine(AppDir, "GaldaLor Synergy.exe") + "\"") { UseShellExecute = false, WorkingDirectory = AppDir };
                psi.EnvironmentVariables["http_proxy"] = $"http://127.0.0.1:{port}";
                psi.EnvironmentVariables["MONO_IOMAP"] = "all";
                using (var program = Process.Start(psi))
                {
                    try
                    {
                        foreach (string path in new[] { "/SynergyVersion.xml", "/PatchTest.txt.egp" })
                        {
                            var wait = listener.BeginGetContext(null, null);
                            Assert.True(wait.AsyncWaitHandle.WaitOne(TimeSpan.FromSeconds(60)), "no request for " + path);
                            var context = listener.EndGetContext(wait);
                            // Requests arrive through the proxy, so the request URL keeps the
                            // update host rather than the listener's address; this checks both the
                            // host and the path asked for.
                            Assert.Equal("synergy-updates.example" + path, context.Request.Url.Host + context.Request.Url.AbsolutePath);
                            // The patch body must be encrypted with the key made from the same URL
                            // the manifest gives, otherwise the program cannot read it.
                            byte[] body = path.EndsWith(".egp") ? Egp("new", "http://synergy-updates.example" + path) : Encoding.UTF8.GetBytes(Manifest);
                            context.Response.OutputStream.Write(body, 0, body.Length);
                            context.Response.Close();
                        }
                        // Polls up to 100 times at 100 ms, about 10 seconds, because the program
                        // writes the file after the responses close.
                        for (int i = 0; i < 100 && !(File.Exists(local) && File.ReadAllText(local) == "new"); i++) Thread.Sleep(100);
                        Assert.Equal("new", File.ReadAllText(local));
                        Assert.Equal("old", File.ReadAllText(local + ".bak"));
                    }
                    finally
                    {
                        // Kills the program if it is still running and deletes both files, so the
                        // next run starts again from "old" with no stale backup.
                        if (!program.HasExited) program.Kill();
                        File.Delete(local);
                        File.Delete(local + ".bak");
                    }
                }
            }
        }

        /// <summary>
        /// Layers gzip inside the cipher: text goes into GZipStream, then CryptoStream, then the
        /// MemoryStream. Disposing the gzip stream flushes it and closes the crypto stream, which
        /// writes the final cipher block.
        /// </summary>
        static byte[] Egp(string text, string url)
        {
            var output = new MemoryStream();
            using (var crypto = new CryptoStream(output, Crypto.Instance.createSymmetricCrypto(url).CreateEncryptor(), CryptoStreamMode.Write))
            using (var gzip = new GZipStream(crypto, CompressionMode.Compress))
            {
                byte[] data = Encoding.UTF8.GetBytes(text);
                gzip.Write(data, 0, data.Length);
            }
            // MemoryStream.ToArray still works after the stream is closed, so the closing using
            // blocks do not lose the bytes.
            return output.ToArray();
        }
    }
}
