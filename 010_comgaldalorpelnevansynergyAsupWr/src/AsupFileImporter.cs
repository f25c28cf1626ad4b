/*
 * Turns a local folder of support-bundle files into an AsupSearchResults data set holding one
 * query row, one system row and one bundle row. Every file in the folder is stored whole as a
 * section of the bundle row, keyed by its name without the last extension. If no asup_info section
 * results, one is built by scanning the system configuration file line by line with the registered
 * patterns and writing "key:value" lines. GetAsupFiles picks that file and also serves the public
 * folder check. A separate static helper cross-links the first two bundle rows of a result set as
 * partners.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text;
using System.Text.RegularExpressions;
using System.IO;

namespace com.galdalor.pelnevan.synergy.AsupWrangler {
    public class AsupFileImporter {

        private const string AsupFetchUrlBase = "http://asup-search.example/asupdw/asupEmails";

        /// <summary>
        /// Maps each pattern to the field names for its capture groups, in group order; a match is
        /// used only when the group count equals the name count.
        /// </summary>
        private Dictionary<Regex, string[]> RegExpressions = new Dictionary<Regex, string[]>();


        /// <summary>
        /// Exact file names, compared case-insensitively, that count as the configuration file;
        /// other names caught by the wildcard search are ignored.
        /// </summary>
        private String[] AsupFileNames = new String[] { "SYSCONFIG-A", "SYSCONFIG-A.txt" };



        public AsupFileImporter() {
            // Partner form: "System ID: 123 (nodeA); partner ID: 456 (nodeB)" yields system_id
            // 123, hostname nodeA, p0_system_id 456, p0_hostname nodeB.
            this.RegExpressions.Add(new Regex(@"^\s*System ID:\s*(\S+?)\s*\((.+?)\);\s*partner ID:\s*(\S+?)\s*\((.+?)\)"),
                new string[] {
                    "system_id",
                    "hostname",
                    "p0_system_id",
                    "p0_hostname"
                });
            // if no partner, take only system_id
            this.RegExpressions.Add(new Regex(@"^\s*System ID:\s*(\S+?)\s*\((.+?)\)\s*$"),
                new string[] {
                    "system_id",
                    "hostname"
                });

            // Captures everything after the colon; lines are trimmed before matching, so no
            // trailing blanks end up in the value.
            this.RegExpressions.Add(new Regex(@"^\s*Model Name:\s*(.+)\s*"),
                new string[] {
                    "sys_model"
                });

            // The lazy capture stops at the first whitespace after at least two characters, so
            // "System Serial Number: 700123 (nodeA)" yields 700123; a trimmed line that ends right
            // after the serial does not match.
            this.RegExpressions.Add(new Regex(@"^\s*System Serial Number:\s*(\S.+?)\s+"),
                new string[] {
                    "sys_serialno"
                });

            // Captures the release text up to the first colon that follows it.
            this.RegExpressions.Add(new Regex(@"^\s*GaldaLor Release (.+?):"),
                new string[] {
                    "sys_version"
                });
        }


        #region Checking For ASUP files

        public Boolean DoesFolderContainAsupFiles(string strFolderPath) {
            Boolean bolRetValue = false;

            // GetAsupFiles never returns null, so an empty array is the only way this yields
            // false.
            FileInfo[] resultingFileInfoList = this.GetAsupFiles(strFolderPath);
            if (resultingFileInfoList != null) {
                bolRetValue = resultingFileInfoList.Length > 0;
            }

            return bolRetValue;
        }

        /// <summary>
        /// Returns an empty array for a null or empty path, a path the DirectoryInfo constructor
        /// rejects, or a folder that does not exist.
        /// </summary>
        private FileInfo[] GetAsupFiles(String strFolderPath) {
            List<FileInfo> resultingFileInfoList = new List<FileInfo>();

            if (strFolderPath != null && strFolderPath.Length > 0) {
                DirectoryInfo AsupFolderInfo = null;
                try {
                    AsupFolderInfo = new DirectoryInfo(strFolderPath);
                } catch (Exception) {
                    AsupFolderInfo = null;
                }

                if (AsupFolderInfo != null && AsupFolderInfo.Exists) {
                    FileInfo[] SYSCONFIG_FileInfoList = AsupFolderInfo.GetFiles("SYSCONFIG-A.*");

                    if (SYSCONFIG_FileInfoList != null) {
                        for (int ix = 0; ix < SYSCONFIG_FileInfoList.Length; ix++) {
                            for (int rix = 0; rix < AsupFileNames.Length; rix++) {
                                if (System.StringComparer.InvariantCultureIgnoreCase.Compare(SYSCONFIG_FileInfoList[ix].Name, this.AsupFileNames[rix]) == 0) {
                                    resultingFileInfoList.Add(SYSCONFIG_FileInfoList[ix]);
                                    break;
                                }
                            }
                        }
                    }
                }
            }

            return resultingFileInfoList.ToArray();
        }

        #endregion

        #region Parsing Asup Details

        /// <summary>
        /// Tries each matching file in turn and keeps the first one that gives non-empty text;
        /// returns an empty string when none does.
        /// </summary>
        string ParseAsupInfoFromFolder(String strFolder) {
            String strRetValue = String.Empty; ;

            FileInfo[] resultingFileInfoList = this.GetAsupFiles(strFolder);
            if (resultingFileInfoList != null) {
                foreach (FileInfo fi in resultingFileInfoList) {
                    strRetValue = this.ParseAsupInfoFromSysconfigFile(fi.FullName);
                    if (strRetValue.Length > 0) {
                        break;
                    }
                }
            }

            return strRetValue;
        }

        string ParseAsupInfoFromSysconfigFile(String strFileName) {
            StringBuilder AsupInfoBuilder = new StringBuilder();

            if (strFileName != null && System.IO.File.Exists(strFileName)) {

                FileStream AsupInfoFS = new FileStream(strFileName, FileMode.Open, FileAccess.Read);
                if (AsupInfoFS != null) {
                    StreamReader AsupInfoReader = new StreamReader(AsupInfoFS);

                    // load some variables with data
                    Dictionary<String, String> scanResults = new Dictionary<String, String>();

                    // Five patterns are registered, so reading stops once five lines have matched;
                    // otherwise it runs to the end of the file.
                    int max = this.RegExpressions.Keys.Count;
                    int i = 0;

                    try {
                    while (!AsupInfoReader.EndOfStream) {
                        // Trimming here lets the patterns' leading ^\s* match lines that were
                        // indented in the file.
                        String strLine = AsupInfoReader.ReadLine().Trim();
                        if (strLine.Length > 0) {

                            foreach (Regex r in this.RegExpressions.Keys) {
                                Match m = r.Match(strLine);
                                if (m.Success) {
                                    string[] fields = this.RegExpressions[r];
                                    // The break below means a line feeds at most one pattern, and
                                    // only the first match whose group count fits the field list.
                                    if (m.Groups.Count - 1 == fields.Length) {
                                        i++;

                                        // A repeated field keeps its first value, the one from
                                        // the system's own header lines at the top of the file.
                                        for (int j = 1; j < m.Groups.Count; j++) {
                                            if (!scanResults.ContainsKey(fields[j - 1])) {
                                                scanResults.Add(fields[j - 1], m.Groups[j].Value);
                                            }
                                        }
                                        break;
                                    }
                                }
                            }

                            if (i >= max) {
                                break;
                            }
                        }
                    }

                    } finally {
                        AsupInfoReader.Close();
                    }

                    // Output is one "name:value" line per field, for example
                    // "system_id:123\nhostname:nodeA\n".
                    foreach (String s in scanResults.Keys) {
                        AsupInfoBuilder.AppendFormat("{0}:{1}\n", s, scanResults[s]);
                    }

                }
            }

            return AsupInfoBuilder.ToString();
        }

        #endregion


        /// <summary>
        /// Returns null for a null path; otherwise the result always has exactly one bundle row,
        /// filled from every file in the folder.
        /// </summary>
        public AsupSearchResults CreateSearchResultsFromFolder(String strFolder) {
            AsupSearchResults retAsupSearchResults = null;

            if (strFolder != null) {
                // The identifier comes from the path string's hash, so a hash of 123456789 gives
                // "AE123456789"; the same path gives the same ID within a process.
                String strAsupIdentifier = String.Format("AE{0}", strFolder.GetHashCode());
                retAsupSearchResults = this.CreateBlankAsupResults(strAsupIdentifier);

                DirectoryInfo AsupDirInfo = new DirectoryInfo(strFolder);

                // Row 0 is the single bundle row that CreateBlankAsupResults just added.
                AsupSearchResults.FoundAsupRow CurrentFoundAsupRow = (AsupSearchResults.FoundAsupRow)retAsupSearchResults.FoundAsup.Rows[0];
                foreach (FileInfo fi in AsupDirInfo.GetFiles()) {
                    FileStream AsupFS = new FileStream(fi.FullName, FileMode.Open, FileAccess.Read, FileShare.Read);
                    StreamReader Reader = new StreamReader(AsupFS);
                    String strAsupSecion = Reader.ReadToEnd();
                    Reader.Close();

                    String strSectionName = fi.Name;
                    // Only the last extension is removed: "SYSCONFIG-A.txt" becomes section
                    // "SYSCONFIG-A" and "a.b.c" becomes "a.b"; a file with no dot keeps its full
                    // name.
                    Int32 intLastIx = strSectionName.LastIndexOf('.');
                    if (intLastIx >= 0) {
                        strSectionName = strSectionName.Substring(0, intLastIx);
                    }

                    CurrentFoundAsupRow[strSectionName] = strAsupSecion;
                }

                // An asup_info section read from the folder takes precedence; only when it is
                // absent is one built by parsing the configuration file.
                if (!CurrentFoundAsupRow.Contents.SectionContents.ContainsKey("asup_info")) {
                    String strAsupInfo = ParseAsupInfoFromFolder(strFolder);
                    CurrentFoundAsupRow["asup_info"] = strAsupInfo;
                }

                // Local bundles have no send time, so the import time is used, and the folder path
                // serves as the subject.
                CurrentFoundAsupRow.Date = DateTime.Now;
                CurrentFoundAsupRow.Subject = strFolder;
            }

            return retAsupSearchResults;
        }


        /// <summary>
        /// Builds the linked chain query row "file" → system row (SYS_ID set to the ID) → bundle
        /// row, all carrying the same ID; returns null for a null ID.
        /// </summary>
        private AsupSearchResults CreateBlankAsupResults(String strAsupID) {
            AsupSearchResults retAsupSearchResults = null;

            if( strAsupID != null ) {
                retAsupSearchResults = new AsupSearchResults();

                AsupSearchResults.SearchQueryRow CurrentQueryRow = retAsupSearchResults.SearchQuery.FindOrCreateSearchQueryRow("file");
    
                AsupSearchResults.FoundSystemRow CurrentSystemRow = retAsupSearchResults.FoundSystem.NewFoundSystemRow();
                CurrentSystemRow.SYS_ID = strAsupID;
                CurrentSystemRow.QueryRow = CurrentQueryRow;
                retAsupSearchResults.FoundSystem.AddFoundSystemRow(CurrentSystemRow);
    
                AsupSearchResults.FoundAsupRow CurrentAsupRow = retAsupSearchResults.FoundAsup.NewFoundAsupRow();
                CurrentAsupRow.AsupIdentifier = strAsupID;
                CurrentAsupRow.FoundSystemRow = CurrentSystemRow;
                CurrentAsupRow.AsupFetchUrl = this.MakeFetchUrl(strAsupID);
                retAsupSearchResults.FoundAsup.AddFoundAsupRow(CurrentAsupRow);
            }

            return retAsupSearchResults;
        }


        /// <summary>
        /// Up to eight characters after the two-letter prefix name the
        /// subfolder, so "AE1234567890" gives ".../12345678/AE1234567890/".
        /// </summary>
        private string MakeFetchUrl(string strAsupID) {
            string strGrepDir = strAsupID.Substring(2, Math.Min(8, strAsupID.Length - 2));
            return string.Format("{0}/{1}/{2}/", AsupFetchUrlBase, strGrepDir, strAsupID);
        }

        /// <summary>
        /// Does nothing with fewer than two bundle rows; otherwise rows 0 and 1 each get the
        /// other's identifier, and any later rows are left untouched.
        /// </summary>
        public static void AssignMatchingPartnerInformation(AsupSearchResults ourAsupSearchResults) {
            if (ourAsupSearchResults.FoundAsup.Count < 2) return;

            PairUpAsupsGivenTheirIndexNumbers(ourAsupSearchResults, 1, 0);
            PairUpAsupsGivenTheirIndexNumbers(ourAsupSearchResults, 0, 1);
        }

        private static void PairUpAsupsGivenTheirIndexNumbers(AsupSearchResults ourAsupSearchResults, int myIndex, int hisIndex) {
            // Only the row at myIndex is written; the caller runs this once in each direction to
            // link both rows.
            ourAsupSearchResults.FoundAsup[myIndex].MatchingPartnerAsupIdentifier = ourAsupSearchResults.FoundAsup[hisIndex].AsupIdentifier;
        }
        
    }
}
