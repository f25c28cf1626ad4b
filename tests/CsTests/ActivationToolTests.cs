/*
 * Tests ActivationUtil's backup, delete and restore of the settings, metrics and licence files,
 * each on its own new pair of temp folders. Setup fills the data folder and points the shared
 * ActivationUtil.Instance at it, so each test sets up that same object again before acting on it.
 * The log file lasts across tests. Tests that check messages therefore note its length first and
 * then read only the text written after that mark.
 */
using System;
using System.IO;
using System.Linq;
using com.galdalor.pelnevan.synergy.activationCleanupTool.util;
using Xunit;

namespace CsTests
{
    public class ActivationToolTests
    {
        /// <summary>
        /// The three data-folder files used by every test; with the licence file they make the four
        /// files that Backup and Restore are expected to move.
        /// </summary>
        static readonly string[] DataFiles = { "SynergySettings.ini", "SynergyMetrics.dat", "SynergyMetricsResponse.dat" };

        // A fresh data folder and install folder in temp; the install folder holds a 2.6 assembly as
        // SynergyFramework.dll so the data-folder rule (2.5.9 and later) applies.
        static ActivationUtil Setup(out string root, bool withFiles)
        {
            // The GUID in "N" form (32 hex digits, no dashes) keeps each test's folders apart.
            string tmp = Path.Combine(Path.GetTempPath(), "act" + Guid.NewGuid().ToString("N"));
            root = Path.Combine(tmp, "data-root");
            Directory.CreateDirectory(Path.Combine(root, "data"));
            Directory.CreateDirectory(Path.Combine(root, "licenses"));
            Directory.CreateDirectory(Path.Combine(tmp, "install"));
            File.Copy(typeof(ActivationUtil).Assembly.Location, Path.Combine(tmp, "install", "SynergyFramework.dll"));
            if (withFiles)
            {
                foreach (var f in DataFiles) File.WriteAllText(Path.Combine(root, "data", f), f);
                File.WriteAllText(Path.Combine(root, "licenses", "galdalor.lic"), "lic");
            }
            // Instance is one shared object, so the data root and install folder set here replace
            // whatever an earlier test set. The root is set through reflection, while
            // SynergyInstallDir is assigned directly.
            var util = ActivationUtil.Instance;
            typeof(ActivationUtil).GetProperty("SynergyRootDataDir").SetValue(util, root);
            util.SynergyInstallDir = Path.Combine(tmp, "install");
            return util;
        }

        static string Folder() => Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "act" + Guid.NewGuid().ToString("N"))).FullName;

        /// <summary>
        /// Gives the log text from character position from onward. The position is clamped to the
        /// text length, so a log shorter than the mark gives an empty string rather than an
        /// exception.
        /// </summary>
        static string LogTail(long from)
        {
            var all = File.ReadAllText(LogFile.Instance.FileName);
            return all.Substring((int)Math.Min(from, all.Length));
        }

        /// <summary>
        /// Gives 0 while no log file exists yet, so LogTail then returns the whole log.
        /// </summary>
        static long LogLength() => File.Exists(LogFile.Instance.FileName) ? File.ReadAllText(LogFile.Instance.FileName).Length : 0;

        [Fact]
        public void BackupCopiesSettingsMetricsAndLicence()
        {
            var util = Setup(out _, true);
            string dest = Folder();
            long mark = LogLength();
            util.Backup(dest);
            // Ordinal order sorts by character code. The capital-S names come before
            // "galdalor.lic", and "SynergyMetrics.dat" comes before "SynergyMetricsResponse.dat"
            // because '.' sorts below 'R'.
            Assert.Equal(new[] { "SynergyMetrics.dat", "SynergyMetricsResponse.dat", "SynergySettings.ini", "galdalor.lic" },
                Directory.GetFiles(dest).Select(Path.GetFileName).OrderBy(n => n, StringComparer.Ordinal));
            Assert.Contains("galdalor.lic\"", LogTail(mark));
        }

        [Fact]
        public void DeleteRemovesThem()
        {
            var util = Setup(out string root, true);
            long mark = LogLength();
            util.Delete();
            // The data and licenses folders may remain. Only files are counted, in every
            // subfolder.
            Assert.Empty(Directory.GetFiles(root, "*", SearchOption.AllDirectories));
            Assert.Contains("Deleted license file", LogTail(mark));
        }

        [Fact]
        public void RestorePutsThemBackInTheDataFolder()
        {
            var util = Setup(out string root, false);
            string src = Folder();
            // Each file holds its own name as text, so the check below shows the settings file
            // came from src.
            foreach (var f in DataFiles.Concat(new[] { "galdalor.lic" })) File.WriteAllText(Path.Combine(src, f), f);
            util.Restore(src);
            Assert.Equal("SynergySettings.ini", File.ReadAllText(Path.Combine(root, "data", "SynergySettings.ini")));
            Assert.True(File.Exists(Path.Combine(root, "licenses", "galdalor.lic")));
        }

        [Fact]
        public void RestoreFromAnEmptyFolderSaysSoAndWritesNothing()
        {
            var util = Setup(out string root, false);
            long mark = LogLength();
            // The source folder is new and empty, so none of the expected files is there.
            util.Restore(Folder());
            Assert.Empty(Directory.GetFiles(root, "*", SearchOption.AllDirectories));
            Assert.Contains("Could not find license file", LogTail(mark));
        }
    }
}
