/*
 * Checks the parser against sample files loaded into AsupContents, one section per file, with
 * optional text edits to change a section. Most parse tests give the edited first ASUP and the
 * unchanged partner to one AsupParser, run the sanity checks, and then inspect the resulting
 * DataTable rows. The search test starts the local server as a child process and sends web
 * requests through it as a proxy. The import tests copy sample files into temp folders and let
 * AsupFileImporter build the search results.
 */
using System;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Net;
using System.Threading;
using com.galdalor.pelnevan.synergy.AsupWrangler;
using Synergy.AsupParsing;
using Synergy.AsupParsing.SanityChecks;
using Xunit;

namespace CsTests
{
    // ASUP parsing (003), search and import (010), portfolio save/reopen (013), on the sample ASUPs of
    // a FAS3070 pair that the local server serves (stubs/SynergyServer/www/asup-search.example/...).
    public class AsupTests
    {
        /// <summary>
        /// Three levels up from the test output folder, which the paths below treat as the
        /// repository root.
        /// </summary>
        static readonly string Repo = Path.GetFullPath(Path.Combine(AppContext.BaseDirectory, "../../.."));
        static readonly string Www = Path.Combine(Repo, "stubs/SynergyServer/www");
        static readonly string Samples = Path.Combine(Www, "asup-search.example/asupdw/asupEmails/20261211");

        /// <summary>
        /// Each file in the sample folder becomes a section keyed by its name without extension.
        /// When a section is given, every occurrence of from is replaced by to. The assert first
        /// requires from to be present, so an edit that matches nothing fails the test instead of
        /// quietly testing the unchanged sample.
        /// </summary>
        static AsupContents Read(string id, string section = null, string from = null, string to = null)
        {
            var asup = new AsupContents(id);
            foreach (var f in Directory.GetFiles(Path.Combine(Samples, id)))
                asup.SectionContents[Path.GetFileNameWithoutExtension(f)] = File.ReadAllText(f);
            if (section != null)
            {
                Assert.Contains(from, asup.SectionContents[section]);
                asup.SectionContents[section] = asup.SectionContents[section].Replace(from, to);
            }
            return asup;
        }

        /// <summary>
        /// The edited ASUP is parsed first, then the unchanged partner AE2026121102, then the pair
        /// is checked. Any ParsingException from either parse or from the check reaches the caller,
        /// which RefusesOrFailsOnBadSections relies on.
        /// </summary>
        static AsupParser ParsePair(AsupContents first)
        {
            var parser = new AsupParser();
            parser.Parse(first);
            parser.Parse(Read("AE2026121102"));
            new SanityChecksAsupParsingResults(parser).Check();
            return parser;
        }

        [Fact]
        public void ParsesAnHaPairIntoOneSystemWithSharedShelf()
        {
            // The two controllers of the pair must merge into one storage system and one shared
            // shelf.
            var model = ParsePair(Read("AE2026121101")).Model;
            Assert.Equal(1, model.StorageSystem.Rows.Count);
            Assert.Equal(new[] { "filer01.example.com", "filer02.example.com" }, model.Controller.Rows.Cast<System.Data.DataRow>().Select(c => (string)c["Name"]).ToArray());
            Assert.Equal(14, model.DiskDrive.Rows.Count);
            Assert.Equal(1, model.Shelf.Rows.Count);
            Assert.Equal(3, model.Volume.Rows.Count);
            var lun = model.Lun.Rows.Cast<System.Data.DataRow>().Single();
            Assert.Equal("/vol/vol1/qt1/lun0", lun["FullPath"]);
            // 10737418240 bytes is 10 × 1024³, that is 10 GiB.
            Assert.Equal(10737418240L, Convert.ToInt64(lun["Size_Bytes"]));
        }

        [Fact]
        public void VolumeSettingsBelongToTheirOwnVolumeOnly()
        {
            // Only the first ASUP is parsed here, with no partner and no sanity check.
            var parser = new AsupParser();
            parser.Parse(Read("AE2026121101"));
            var vol1 = parser.Model.Volume.Rows.Cast<System.Data.DataRow>().Single(v => (string)v["Name"] == "vol1");
            Assert.True(vol1.IsNull("CommaDelimitedSnapshotAutoDeleteSettings"));
            Assert.True(vol1.IsNull("CommaDelimitedVolAutoSizeSettings"));
        }

        [Fact]
        public void DiskLinesOfAnyVendorAreReadFromSysconfigA()
        {
            var parser = new AsupParser();
            // Every "GALDALOR" in SYSCONFIG-A becomes "TOSHIBA". The drive with serial SER01 must
            // still be read with its model.
            parser.Parse(Read("AE2026121101", "SYSCONFIG-A", "GALDALOR", "TOSHIBA"));
            var drive = parser.Model.DiskDrive.Rows.Cast<System.Data.DataRow>().Single(d => (string)d["ImportedSerialNumber"] == "SER01");
            Assert.Equal("X276_FAL9E288F10", drive["ImportedModelIdentifier"]);
        }

        [Fact]
        public void ShelfListedTwiceInSysconfigMIsOneShelf()
        {
            var shelf = "!DS14-Mk2-FC!SHSER1!DS14-Mk2-FC!1212!\n!DS14-Mk2-FC-LRC!LRCSER1A!ESH4!14!\n";
            // Replacing the shelf block with two copies of it lists the shelf twice. The shelf and
            // its two module lines must still count once.
            var model = ParsePair(Read("AE2026121101", "SYSCONFIG-M", shelf, shelf + shelf)).Model;
            Assert.Equal(1, model.Shelf.Rows.Count);
            Assert.Equal(2, model.ShelfModule.Rows.Count);
        }

        // Unsupported input is refused, broken input fails; grouped by the section that holds it.
        [Theory]
        [InlineData("asup_info", "sys_version:7.2.4P5", "sys_version:6.5.7", "refused")]
        [InlineData("asup_info", "sys_model:FAS3070", "sys_model:V3070", "refused")]
        [InlineData("asup_info", "hostname:filer01.example.com\n", "", "failed")]
        [InlineData("SYSCONFIG-M", "!System ID!0118059971!", "!System ID!0118059999!", "failed")]
        [InlineData("SYSCONFIG-D", "0a.16           0a", "Virtual Switch\n0a.16           0a", "refused")]
        [InlineData("SYSCONFIG-A", "(SER01)", "(SER99)", "failed")]
        [InlineData("SYSCONFIG-A", "\t16  : GALDALOR", "\t\tSwitch Port: sw1:1\n\t16  : GALDALOR", "refused")]
        [InlineData("SYSCONFIG-R", "data      0a.18", "data      0a.58", "failed")]
        [InlineData("VOL-STATUS", "raid_dp, flex     create", "raid_dp, trad     create", "refused")]
        [InlineData("AGGR-STATUS", "aggr0 online", "aggr0 offline", "refused")]
        [InlineData("LUN-CONFIGURATION", "Space Reservation: enabled", "Space Reservation: maybe", "failed")]
        [InlineData("ENVIRONMENT", "Shelf mapping (ESH4) for channel 0a:\n  Shelf 1: 29 28 27 26 25 24 23 22 21 20 19 18 17 16\n", "", "failed")]
        public void RefusesOrFailsOnBadSections(string section, string from, string to, string outcome)
        {
            var e = Assert.ThrowsAny<ParsingException>(() => ParsePair(Read("AE2026121101", section, from, to)));
            // "refused" cases must throw ParsingRefusalException. "failed" cases must throw some
            // other ParsingException, since a refusal there makes this comparison false.
            Assert.Equal(outcome == "refused", e is ParsingRefusalException);
        }

        [Fact]
        public void SearchesTheRestServerLoadsSectionsAndParses()
        {
            // Ports range from 18000 to 18999 by process id; for example, id 4321 gives 18321.
            // Test runs in separate processes then usually pick different ports.
            int port = 18000 + Process.GetCurrentProcess().Id % 1000;
            var server = Process.Start(new ProcessStartInfo("mono", $"\"{Path.Combine(Repo, "out/SynergyServer.exe")}\" {port} \"{Www}\"") { UseShellExecute = false, RedirectStandardOutput = true });
            var proxy = WebRequest.DefaultWebProxy;
            try
            {
                // Blocks until the server writes its first line of output, before any request is
                // sent.
                server.StandardOutput.ReadLine();
                // Every WebRequest now goes through the local server as its proxy, so the search's
                // requests are answered from the www folder. The old proxy is put back in finally.
                WebRequest.DefaultWebProxy = new WebProxy($"http://127.0.0.1:{port}");
                var results = new CoordinatesOverallAsupSearchProcess().SearchForSystemAndAsups("filer01", null);
                Assert.Equal(new[] { "filer01", "filer02" }, results.FoundSystem.Select(s => s.HostName).OrderBy(h => h).ToArray());
                var asup = results.FoundAsup.Single(a => a.AsupIdentifier == "AE2026121101");
                Assert.Equal(2, results.FoundAsup.Count); // the weekly ones only
                Assert.Equal("AE2026121102", asup.PartnerAsup.AsupIdentifier);
                // The system with SYS_ID "1001" must be last seen on the date of the sample
                // folder.
                Assert.Equal(new DateTime(2026, 12, 11), results.FoundSystem.FindBySYS_ID("1001").LastSeen);

                new DownloadsAsupSectionsRequiredForParsing().DownloadRequiredSectionsForAsupAndItsMatch(asup);
                // The download fills the partner's contents as well, with 14 sections.
                Assert.Equal(14, asup.PartnerAsup.Contents.SectionContents.Count);
                var parser = new AsupParser();
                parser.Parse(asup.Contents);
                parser.Parse(asup.PartnerAsup.Contents);
                new SanityChecksAsupParsingResults(parser).Check();
                Assert.Equal(2, parser.Model.Controller.Rows.Count);

                // The viewer's loader lists all sections and leaves the one asked to skip unloaded.
                var viewerCopy = new AsupSearchResults();
                // ImportRow copies the row into a new results set, so the loader works apart from
                // the search results.
                viewerCopy.FoundAsup.ImportRow(results.FoundAsup.FindByAsupIdentifier("AE2026121102"));
                AsupSearchResults loaded = null;
                var loader = new AsupSectionLoader();
                loader.LoadCompleted += (s, e) => loaded = e.LoadResults;
                loader.LoadAsupSections(new SectionLoadOptions(viewerCopy.FoundAsup[0]) { SkipOptions = SectionSkipOptions.SkipCompressedOnly });
                // loaded is read right after the call, so the test expects LoadCompleted to have
                // fired before LoadAsupSections returns; otherwise loaded is still null here.
                Assert.Equal(15, loaded.AsupSection.Count(s => !s.IsContentsNull()));
            }
            finally
            {
                WebRequest.DefaultWebProxy = proxy;
                server.Kill();
            }
        }

        [Fact]
        public void ImportsAsupFoldersFromDiskAndParsesThePair()
        {
            var results = new AsupSearchResults();
            var importer = new AsupFileImporter();
            foreach (var id in new[] { "AE2026121101", "AE2026121102" })
            {
                // Without asup_info the importer makes one from SYSCONFIG-A.
                string folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "asup" + Guid.NewGuid().ToString("N"))).FullName;
                foreach (var f in Directory.GetFiles(Path.Combine(Samples, id)).Where(f => !f.EndsWith("asup_info.txt")))
                    File.Copy(f, Path.Combine(folder, Path.GetFileName(f)));
                Assert.True(importer.DoesFolderContainAsupFiles(folder));
                // Results from each folder are merged into one set without duplicate rows. The
                // partners are then linked after both are in.
                results.ImportOtherResultsWithoutDuplication(importer.CreateSearchResultsFromFolder(folder));
            }
            AsupFileImporter.AssignMatchingPartnerInformation(results);
            var asup = results.FoundAsup[0];
            string info = asup.Contents.SectionContents["asup_info"];
            // These values appear in the asup_info that the importer built from SYSCONFIG-A.
            Assert.Contains("system_id:0118059971", info);
            Assert.Contains("sys_version:7.2.4P5", info);
            Assert.Contains("p0_system_id:0118059813", info);

            var parser = new AsupParser();
            parser.Parse(asup.Contents);
            parser.Parse(asup.PartnerAsup.Contents);
            new SanityChecksAsupParsingResults(parser).Check();
            Assert.Equal(2, parser.Model.Controller.Rows.Count);
        }

        [Fact]
        public void FolderImportKeepsTheFirstValueOfARepeatedConfigurationLine()
        {
            string folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "asup" + Guid.NewGuid().ToString("N"))).FullName;
            // Two "Model Name" lines with different values. Only the first, FAS3070, may reach
            // asup_info.
            File.WriteAllText(Path.Combine(folder, "SYSCONFIG-A.txt"),
                "System ID: 0118059971 (filer01); partner ID: 0118059813 (filer02)\n\t\tModel Name:         FAS3070\n\t\tModel Name:         X2054A\n");
            string info = new AsupFileImporter().CreateSearchResultsFromFolder(folder).FoundAsup[0].Contents.SectionContents["asup_info"];
            // The trailing "\n" makes the match exact, so a value with more text after FAS3070
            // would fail.
            Assert.Contains("sys_model:FAS3070\n", info);
            Assert.Contains("p0_system_id:0118059813\n", info);
        }
    }
}
