// Stand-in for the web services the program calls (update manifest and patches, licence service, …).
// One HttpListener answers every host: the program reaches it through http_proxy, so a request
// arrives with its original host and path. GET serves www/<host>/<path>; a file asked for as
// <name>.egp that is kept plain is sent in the .egp form the updater reads (gzip, then Rijndael keyed
// by the URL, as bootstrap.Crypto does). The licence service always refuses.
using System;
using System.IO;
using System.IO.Compression;
using System.Net;
using System.Security.Cryptography;
using System.Text;
using com.galdalor.pelnevan.synergy.bootstrap;

namespace SynergyServer
{
    public static class Program
    {
        static string root;

        public static void Main(string[] args)
        {
            int port = args.Length > 0 ? int.Parse(args[0]) : 8808;
            root = args.Length > 1 ? args[1] : Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "www");
            var listener = new HttpListener();
            listener.Prefixes.Add($"http://*:{port}/");
            listener.Start();
            Console.WriteLine($"SynergyServer on 127.0.0.1:{port}, files from {root}");
            while (true)
            {
                var context = listener.GetContext();
                try { Answer(context); }
                catch (Exception ex) { Console.WriteLine(ex); context.Response.StatusCode = 500; }
                finally { context.Response.Close(); }
            }
        }

        static void Answer(HttpListenerContext context)
        {
            Uri url = context.Request.Url;
            string host = url.Host, path = Uri.UnescapeDataString(url.AbsolutePath).TrimStart('/');
            Console.WriteLine($"{context.Request.HttpMethod} {host}/{path}{url.Query}");
            if (host.Contains("licensing"))
            {
                Send(context, 403, "text/plain", Encoding.UTF8.GetBytes("The licence service accepts no request."));
                return;
            }
            string file = Path.Combine(root, host, path.Replace('\\', '/'));
            if (File.Exists(file))
                Send(context, 200, ContentType(file), File.ReadAllBytes(file));
            else if (file.EndsWith(".egp", StringComparison.OrdinalIgnoreCase) && File.Exists(file.Substring(0, file.Length - 4)))
                Send(context, 200, "application/octet-stream", EncodeEgp(File.ReadAllBytes(file.Substring(0, file.Length - 4)), "http://" + host + "/" + path));
            else
                Send(context, 404, "text/plain", Encoding.UTF8.GetBytes("not found"));
        }

        static byte[] EncodeEgp(byte[] data, string url)
        {
            var output = new MemoryStream();
            using (var crypto = new CryptoStream(output, Crypto.Instance.createSymmetricCrypto(url).CreateEncryptor(), CryptoStreamMode.Write))
            using (var gzip = new GZipStream(crypto, CompressionMode.Compress))
                gzip.Write(data, 0, data.Length);
            return output.ToArray();
        }

        static string ContentType(string file)
        {
            switch (Path.GetExtension(file).ToLowerInvariant())
            {
                case ".xml": return "text/xml";
                case ".htm": case ".html": return "text/html";
                default: return "application/octet-stream";
            }
        }

        static void Send(HttpListenerContext context, int status, string type, byte[] body)
        {
            context.Response.StatusCode = status;
            context.Response.ContentType = type;
            context.Response.ContentLength64 = body.Length;
            context.Response.OutputStream.Write(body, 0, body.Length);
        }
    }
}
