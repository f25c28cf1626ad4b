using System;
using System.Diagnostics;
using System.IO;
using System.Net;
using System.Reflection;
using System.Runtime.Remoting.Messaging;
using System.Runtime.Remoting.Proxies;
using System.Windows.Forms;
using com.galdalor.pelnevan.synergy.AsupWrangler;
using com.galdalor.pelnevan.synergy.pluginAPI;
using com.galdalor.pelnevan.synergy.plugins.importer;
using Xunit;

// Form tests pump the one Windows Forms message queue Mono has; run in parallel, one test's
// DoEvents takes another's messages (EfficiencyTests' wizard), so the test classes run one at a time.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace CsTests
{
    // ASUP Viewer (013): an ASUP found on the local server is imported with its partner, its sections
    // load, and what Save parses and keeps (the pair, the compressed data set) reads back.
    public class AsupViewerTests
    {
        const BindingFlags F = BindingFlags.NonPublic | BindingFlags.Public | BindingFlags.Instance;

        // Host stand-in: development mode and the context the viewer needs.
        class Owner : RealProxy
        {
            public Owner() : base(typeof(ISynergyPluginOwner)) { }
            public override IMessage Invoke(IMessage msg)
            {
                var c = (IMethodCallMessage)msg;
                object answer = null;
                if (c.MethodName == "getFrameworkContext") answer = ISynergyPluginOwner.FrameworkContext.Installed;
                else if (c.MethodName == "isDevelopmentMode") answer = true;
                var type = ((MethodInfo)c.MethodBase).ReturnType;
                if (answer == null && type.IsValueType && type != typeof(void)) answer = Activator.CreateInstance(type);
                return new ReturnMessage(answer, null, 0, null, c);
            }
        }

        static object Field(object o, string name) => o.GetType().GetField(name, F).GetValue(o);

        static void PumpUntil(Func<bool> done)
        {
            for (var end = DateTime.Now.AddSeconds(30); !done() && DateTime.Now < end; System.Threading.Thread.Sleep(20))
                Application.DoEvents();
        }

        [Fact]
        public void ImportsThePairAndLoadsWhatSaveAndReopenRead()
        {
            string repo = Path.GetFullPath(Path.Combine(AppContext.BaseDirectory, "../../.."));
            int port = 19000 + Process.GetCurrentProcess().Id % 1000;
            var server = Process.Start(new ProcessStartInfo("mono", $"\"{Path.Combine(repo, "out/SynergyServer.exe")}\" {port} \"{Path.Combine(repo, "stubs/SynergyServer/www")}\"") { UseShellExecute = false, RedirectStandardOutput = true });
            var proxy = WebRequest.DefaultWebProxy;
            try
            {
                server.StandardOutput.ReadLine();
                WebRequest.DefaultWebProxy = new WebProxy($"http://127.0.0.1:{port}");
                var owner = new Owner();
                var plugin = new AsupViewerPlugin();
                plugin.startPlugin((ISynergyPluginOwner)owner.GetTransparentProxy());
                Assert.True(plugin.isPluginVisible());

                var form = new AsupViewerForm(plugin, null);
                form.Show();
                var found = new CoordinatesOverallAsupSearchProcess().SearchForSystemAndAsups("filer01", null).FoundAsup.FindByAsupIdentifier("AE2026121101");
                typeof(AsupViewerForm).GetMethod("ImportSelectedAsup", F).Invoke(form, new object[] { found });
                var save = (Button)Field(form, "buttonSave");
                PumpUntil(() => save.Text == "Save");
                var results = (AsupSearchResults)Field(form, "results");
                Assert.Equal(30, results.AsupSection.Count); // 15 sections each of the ASUP and its partner

                // Save parses the ASUP with its partner and keeps the data set compressed (the host
                // test has no application folder for a portfolio node); reopening reads that copy.
                // A new search on the search tab clears its selection; Save still keeps the imported copy.
                typeof(AsupViewerForm).GetMethod("asupSearchForm_ChoiceAvailable", F).Invoke(form, new object[] { null, new SelectionAvailableEventArgs(null) });
                var current = (AsupSearchResults.FoundAsupRow)Field(form, "currentAsup");
                Assert.Same(results, current.Table.DataSet);
                var parser = new Synergy.AsupParsing.AsupParser();
                parser.Parse(current.Contents);
                parser.Parse(current.PartnerAsup.Contents);
                new Synergy.AsupParsing.SanityChecks.SanityChecksAsupParsingResults(parser).Check();
                Assert.Equal(2, parser.Model.Controller.Rows.Count);
                var copy = new AsupSearchResults();
                using (var gz = new System.IO.Compression.GZipStream(new MemoryStream(DataSetCompressor.SerializeAndCompress(results)), System.IO.Compression.CompressionMode.Decompress))
                    copy.ReadXml(gz);
                Assert.Equal(30, copy.AsupSection.Count);
                form.Dispose();
            }
            finally
            {
                WebRequest.DefaultWebProxy = proxy;
                server.Kill();
            }
        }
    }
}
