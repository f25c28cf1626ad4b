// Stand-in for the ASUP REST service and the ASUP archive (part of the local server stand-in).
// Answers from the files under www/<asup host>/: a folder (an ASUP) answers with its section names,
// one a line; a section <name> is read from <name>.txt; a system search that has no file answers
// with an empty <filers/>.
using System.IO;
using System.Linq;
using System.Net;
using System.Text;
using System.Text.RegularExpressions;

namespace SynergyServer
{
    static class AsupRest
    {
        public static bool Answer(HttpListenerContext context, string host, string path, string file)
        {
            if (!host.StartsWith("asup-")) return false;
            string body;
            if (Directory.Exists(file))
                body = string.Join("\n", Directory.GetFiles(file).Select(f => f.EndsWith(".txt") ? Path.GetFileNameWithoutExtension(f) : Path.GetFileName(f)).OrderBy(n => n)) + "\n";
            else if (File.Exists(file + ".txt"))
                body = File.ReadAllText(file + ".txt");
            else if (Regex.IsMatch(path, "^filer(Serial|Name|SystemID)/"))
                body = "<filers/>";
            else
                return false;
            byte[] bytes = Encoding.UTF8.GetBytes(body);
            context.Response.StatusCode = 200;
            context.Response.ContentType = "text/plain";
            context.Response.ContentLength64 = bytes.Length;
            context.Response.OutputStream.Write(bytes, 0, bytes.Length);
            return true;
        }
    }
}
