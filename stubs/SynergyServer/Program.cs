// Stand-in for the web services the program calls (update manifest and patches, licence service, …).
// One HttpListener answers every host: the program reaches it through http_proxy, so a request
// arrives with its original host and path. GET serves www/<host>/<path>; a file asked for as
// <name>.egp that is kept plain is sent in the .egp form the updater reads (gzip, then Rijndael keyed
// by the URL, as bootstrap.Crypto does). The licence service always refuses. A metrics post is
// decrypted with the project's own MCL private key (keys/), kept under <folder>/received/metrics/,
// and answered with a response signed by the CCL private key. The Environments Library proxy
// answers ping and keeps each published solution under <folder>/received/envlib/.
// The port takes proxy requests: plain ones go on to the HttpListener (on the next port) as they
// came; a CONNECT (an https address) is answered, its TLS ended here with SynergyServer.pfx (the
// certificate the README's start step makes and trusts), and the request inside goes on the same way.
// Sign-in knows the users in <folder>/users.txt ("name password" a line, then the user's environment
// as tab-separated "HTTP_KEY: value" fields): their login is answered with a redirect carrying an
// ObSSOCookie session, which is remembered with its user; every other login as a refused one (no
// session). The environment dump (envdump.cgi) answers a session's user's fields a line each and
// refuses a request without a known session.
using System;
using System.Collections.Generic;
using System.IO;
using System.IO.Compression;
using System.Linq;
using System.Net;
using System.Net.Security;
using System.Net.Sockets;
using System.Security.Cryptography;
using System.Security;
using System.Security.Cryptography.X509Certificates;
using System.Text;
using System.Threading;
using System.Threading.Tasks;
using System.Web;
using System.Xml;
using com.galdalor.pelnevan.synergy.bootstrap;

namespace SynergyServer
{
    public static class Program
    {
        static string root;
        static string keys = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "keys");
        static Encoding Latin1 = Encoding.GetEncoding("iso-8859-1");
        static string pfx = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SynergyServer.pfx");
        static Dictionary<string, string> sessions = new Dictionary<string, string>();

        public static void Main(string[] args)
        {
            int port = args.Length > 0 ? int.Parse(args[0]) : 8808;
            root = args.Length > 1 ? args[1] : Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "www");
            var listener = new HttpListener();
            listener.Prefixes.Add($"http://*:{port + 1}/");
            listener.Start();
            var front = new TcpListener(IPAddress.Loopback, port);
            front.Start();
            new Thread(() => { while (true) { var client = front.AcceptTcpClient(); Task.Run(() => { try { Tunnel(client, port + 1); } catch (Exception ex) { Console.WriteLine(ex.Message); } }); } }) { IsBackground = true }.Start();
            Console.WriteLine($"SynergyServer on 127.0.0.1:{port}, files from {root}");
            while (true)
            {
                var context = listener.GetContext();
                try { Answer(context); }
                catch (Exception ex) { Console.WriteLine(ex); context.Response.StatusCode = 500; }
                finally { context.Response.Close(); }
            }
        }

        static void Tunnel(TcpClient client, int inner)
        {
            using (client)
            using (var server = new TcpClient("127.0.0.1", inner))
            {
                Stream from = client.GetStream(), to = server.GetStream();
                var head = new StringBuilder();
                while (!head.ToString().EndsWith("\r\n\r\n")) { int b = from.ReadByte(); if (b < 0) return; head.Append((char)b); }
                if (head.ToString().StartsWith("CONNECT "))
                {
                    byte[] ok = Encoding.ASCII.GetBytes("HTTP/1.1 200 Connection established\r\n\r\n");
                    from.Write(ok, 0, ok.Length);
                    var tls = new SslStream(from);
                    tls.AuthenticateAsServer(new X509Certificate2(pfx, ""));
                    from = tls;
                }
                else
                    to.Write(Latin1.GetBytes(head.ToString()), 0, head.Length);
                try { Task.WaitAny(from.CopyToAsync(to), to.CopyToAsync(from)); } catch (Exception) { }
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
            if (host.StartsWith("login"))
            {
                var form = HttpUtility.ParseQueryString(Body(context));
                string user = Array.Find(File.ReadAllLines(Path.Combine(root, "users.txt")), line => line.Split('\t')[0] == form["user"] + " " + form["password"]);
                if (user != null)
                {
                    string session = Guid.NewGuid().ToString("N");
                    sessions[session] = user;
                    context.Response.AppendCookie(new Cookie("ObSSOCookie", session, "/", ".vendor.example"));
                }
                context.Response.Redirect($"https://{host}/");
                return;
            }
            if (path.EndsWith("envdump.cgi"))
            {
                string user;
                if (context.Request.Cookies["ObSSOCookie"] == null || !sessions.TryGetValue(context.Request.Cookies["ObSSOCookie"].Value, out user))
                    Send(context, 403, "text/plain", Encoding.UTF8.GetBytes("The environment dump needs a signed-in session."));
                else
                    Send(context, 200, "text/plain", Encoding.UTF8.GetBytes(string.Join("\n", user.Split('\t').Skip(1)) + "\n"));
                return;
            }
            if (path.EndsWith("PostMetrics.ashx"))
            {
                Send(context, 200, "text/xml", Encoding.UTF8.GetBytes(Metrics(Body(context))));
                return;
            }
            if (path.EndsWith("elproxy"))
            {
                string service = context.Request.QueryString["service"];
                if (service == "publish")
                    Keep("envlib", ".xml", HttpUtility.ParseQueryString(Body(context))["data"]);
                string status = service == "publish" ? "SUCCESS" : "TRUE";
                Send(context, 200, "text/xml", Encoding.UTF8.GetBytes($"<Response><Data><Service name=\"{service}\" status=\"{status}\"/></Data></Response>"));
                return;
            }
            string file = Path.Combine(root, host, path.Replace('\\', '/'));
            if (File.Exists(file))
                Send(context, 200, ContentType(file), File.ReadAllBytes(file));
            else if (AsupRest.Answer(context, host, path, file)) { }
            else if (file.EndsWith(".egp", StringComparison.OrdinalIgnoreCase) && File.Exists(file.Substring(0, file.Length - 4)))
                Send(context, 200, "application/octet-stream", EncodeEgp(File.ReadAllBytes(file.Substring(0, file.Length - 4)), "http://" + host + "/" + path));
            else
                Send(context, 404, "text/plain", Encoding.UTF8.GetBytes("not found"));
        }

        static string Body(HttpListenerContext context)
        {
            using (var reader = new StreamReader(context.Request.InputStream, Encoding.UTF8))
                return reader.ReadToEnd();
        }

        static void Keep(string kind, string extension, string text)
        {
            string folder = Path.Combine(root, "received", kind);
            Directory.CreateDirectory(folder);
            File.WriteAllText(Path.Combine(folder, DateTime.UtcNow.ToString("yyyyMMddHHmmssfff") + extension), text);
        }

        // The metrics arrive as three Base64 lines: the IV and the key, each under RSA, then the data.
        static string Metrics(string post)
        {
            var doc = new XmlDocument();
            doc.LoadXml(post);
            string[] parts = HttpUtility.UrlDecode(doc.DocumentElement["Metrics"].InnerText).Split(new[] { "\r\n" }, StringSplitOptions.None);
            string privateKey = File.ReadAllText(Path.Combine(keys, "MCL_PRIVATE_KEY.xml"));
            var alg = Rijndael.Create();
            alg.IV = Crypto.Instance.decryptBytes(Convert.FromBase64String(parts[0]), privateKey);
            alg.Key = Crypto.Instance.decryptBytes(Convert.FromBase64String(parts[1]), privateKey);
            byte[] data = Convert.FromBase64String(parts[2]);
            Keep("metrics", ".dat", Encoding.UTF8.GetString(alg.CreateDecryptor().TransformFinalBlock(data, 0, data.Length)));

            string activation = doc.DocumentElement["ActivationKey"]?.InnerText ?? "";
            string answer = $"<Data><ActivationKey>{SecurityElement.Escape(activation)}</ActivationKey><StatusCode>0</StatusCode>"
                + $"<StatusMessage>Metrics received</StatusMessage><TimeStamp>{(long)(DateTime.UtcNow - new DateTime(1970, 1, 1)).TotalSeconds}</TimeStamp></Data>";
            var rsa = new RSACryptoServiceProvider();
            rsa.FromXmlString(File.ReadAllText(Path.Combine(keys, "CCL_PRIVATE_KEY.xml")));
            byte[] signature = rsa.SignHash(new SHA1CryptoServiceProvider().ComputeHash(Encoding.UTF8.GetBytes(answer)), CryptoConfig.MapNameToOID("SHA1"));
            return $"<SynergyMetricsResponse><Hash>{HttpUtility.UrlEncode(signature)}</Hash><Data>{HttpUtility.UrlEncode(answer)}</Data></SynergyMetricsResponse>";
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
