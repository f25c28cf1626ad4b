/*
 * Checks a remote XML feed for newer framework and plugin builds and applies them.
 * checkForSoftwareUpdates picks the feed. processUpdates then fetches the root element and runs
 * installers first, then file patches, then each PluginPatch feed through a nested processUpdates
 * call. comparePatchVersion decides for each node whether the local copy is older, and
 * downloadPatch streams the file, decrypting and decompressing .egp payloads. Progress and the
 * update-found dialog go out through the optional BackgroundWorker, and a false result from a
 * stage stops every later stage. The class is a lazily created singleton that shares one
 * XmlParseUtil.
 */
using System;
using System.IO;
using System.Net;
using System.Security.Cryptography;
using System.Threading;
using System.Windows.Forms;
using System.Xml;
using System.ComponentModel;
using Microsoft.VisualBasic.ApplicationServices;

using com.galdalor.CBT;
using com.galdalor.pelnevan.synergy.util;
using com.galdalor.pelnevan.synergy.bootstrap.Properties;

namespace com.galdalor.pelnevan.synergy.bootstrap
{
    public class UpdateUtil
    {
        /// <summary>
        /// Read once when the type initializes. Nodes without a CompareFile are compared against
        /// this running framework version, and the dialog shows it as their current version.
        /// </summary>
        private static Version vSynergyVersion = AssemblyUtil.Instance.getSynergyFrameworkVersion();

        /// <summary>
        /// Both feeds are fetched and parsed the same way; only developer mode switches to the
        /// second one.
        /// </summary>
        private const string URL_SYNERGY_UPDATE_INFO = "http://synergy-updates.example/SynergyVersion.xml";
        private const string URL_SYNERGY_UPDATE_INFO_DEV = "http://synergy-updates.example/SynergyVersionDev.xml";

        /// <summary>
        /// Each value is cast to int and sent as the ProgressPercentage of ReportProgress, so the
        /// progress handler reads it as a state code. The UserState holds either a message string
        /// or, for FOUND_INSTALLER, the dialog itself.
        /// </summary>
        public enum UpdateStatus
        {
            NONE,
            CHECKING,
            DLOAD_INSTALLER,
            DLOAD_PATCH,
            FOUND_INSTALLER
        }

        //----------------------------------------------------------
        // Singleton Support
        //----------------------------------------------------------
        private static UpdateUtil uuInstance = null;
        private static object objLock = new object();

        public static UpdateUtil Instance
        {
            get
            {
                // The lock makes concurrent first callers agree on one instance; later calls still
                // take the lock before returning it.
                lock (objLock)
                {
                    if (uuInstance == null)
                    {
                        uuInstance = new UpdateUtil();
                    }
                }
                return uuInstance;
            }
        }

        /// <summary>
        /// Shared parser singleton; its getters return null or false for missing elements, which
        /// the methods here treat as absent.
        /// </summary>
        private XmlParseUtil xParse = XmlParseUtil.Instance;

        //----------------------------------------------
        // private constructor 
        //----------------------------------------------
        private UpdateUtil()
        {
        }


        /// <summary>
        /// Returns false when an installer was launched or a non-admin user was sent to the
        /// elevated updater, for the main feed or a plugin feed. Returns true otherwise, including
        /// when the feed could not be read or a download failed.
        /// </summary>
        public bool checkForSoftwareUpdates(BackgroundWorker bgwWorker, bool bCheckInstallers, bool bDeveloperMode)
        {
            string strURL = (bDeveloperMode ? URL_SYNERGY_UPDATE_INFO_DEV : URL_SYNERGY_UPDATE_INFO);
            string strDescription = Resources.SYNERGY_FRAMEWORK_NAME;

            return processUpdates(bgwWorker, bCheckInstallers, true, bDeveloperMode, strURL, strDescription);
        }

        /// <summary>
        /// bCheckPlugins is true only for the top-level call, so plugin feeds listed inside a
        /// plugin feed are never followed. Installers run first because an outdated installer can
        /// turn off the patch and plugin stages through the feed's old-version flags.
        /// </summary>
        private bool processUpdates(BackgroundWorker bgwWorker, bool bCheckInstallers, bool bCheckPlugins, bool bDeveloperMode, string strURL, string strDescription)
        {
            bool bSuccess = true;
            string strMsg;

            if (bgwWorker != null)
            {
                strMsg = String.Format(Resources.MSG_CHECKING, strDescription);
                bgwWorker.ReportProgress((int)UpdateUtil.UpdateStatus.CHECKING, strMsg);
            }

            // A null root (network or parse failure) skips every stage and leaves bSuccess true,
            // so an unreachable feed is not reported as an error.
            XmlNode xmlRoot = getUpdateInfoXML(strURL);
            if (xmlRoot != null)
            {
                bool bProcessPatches = true;      // determines if patches that are not an installer should be processed
                bool bProcessPlugins = bCheckPlugins;     // determines if plugins should be updated

                if (bCheckInstallers)
                {
                    bSuccess = processInstallers(bgwWorker, xmlRoot, ref bProcessPatches, ref bProcessPlugins);
                }

                if (bSuccess && bProcessPatches)
                {
                    bSuccess = processPatches(bgwWorker, xmlRoot, bDeveloperMode);
                }

                // bProcessPlugins alone is not enough, because processInstallers resets it to
                // true; the extra bCheckPlugins test keeps nested plugin-feed calls from
                // recursing.
                if (bSuccess && bProcessPlugins && bCheckPlugins)
                {
                    bSuccess = processPluginUpdates(bgwWorker, xmlRoot, bCheckInstallers, bDeveloperMode);
                }
            }

            return bSuccess;
        }


        /// <summary>
        /// Each PluginPatch entry names another feed URL. Entries lacking a non-blank URL or
        /// Description are skipped, and the first feed that returns false ends the loop.
        /// </summary>
        private bool processPluginUpdates(BackgroundWorker bgwWorker, XmlNode xmlRoot, bool bCheckInstallers, bool bDeveloperMode)
        {
            bool bSuccess = true;

            // now get the list of patches that are available for Synergy Plugins
            XmlNodeList xmlPatches = xmlRoot.SelectNodes("PluginPatch");
            if (xmlPatches != null)
            {
                foreach (XmlNode xmlPatchNode in xmlPatches)
                {
                    string url = xParse.getChildElementText(xmlPatchNode, "URL", true);
                    string strDescription = xParse.getChildElementText(xmlPatchNode, "Description", true);

                    if ((url != null) && (strDescription != null))
                    {
                        // bCheckPlugins is false here, so the nested call handles only that feed's
                        // Installer and Patch nodes.
                        bSuccess = processUpdates(bgwWorker, bCheckInstallers, false, bDeveloperMode, url, strDescription);
                        if (!bSuccess)
                        {
                            break;
                        }
                    }
                }
            }

            return bSuccess;
        }


        /// <summary>
        /// Offers each outdated Installer node to the user, then downloads and launches the ones
        /// accepted. The ref flags come back true unless some installer was newer than the local
        /// copy; in that case they take the feed's PatchOldVersions and PatchPluginsOldVersions
        /// values.
        /// </summary>
        private bool processInstallers(BackgroundWorker bgwWorker, XmlNode xmlRoot, ref bool bProcessPatches, ref bool bProcessPlugins)
        {
            bool bSuccess = true;

            AssemblyUtil aUtil = AssemblyUtil.Instance;

            // now get old version behavior
            bool bPatchOldVersions = false;
            bool bPatchPluginsOldVersions = false;

            // A missing or unparsable flag counts as false, so by default nothing else is patched
            // once an installer is outdated.
            if (!xParse.getChildElementBoolean(xmlRoot, "PatchOldVersions", ref bPatchOldVersions))
            {
                bPatchOldVersions = false;
            }
            if (!xParse.getChildElementBoolean(xmlRoot, "PatchPluginsOldVersions", ref bPatchPluginsOldVersions))
            {
                bPatchPluginsOldVersions = false;
            }

            bProcessPatches = true;
            bProcessPlugins = true;

            // first, lets check for any installers that may be out of date
            XmlNodeList xmlInstallers = xmlRoot.SelectNodes("Installer");
            if (xmlInstallers != null)
            {
                foreach (XmlNode xmlInstallerNode in xmlInstallers)
                {
                    Version vPatchVersion = new Version(0, 0, 0, 0);
                    Version vCompareVersion = new Version(0, 0, 0, 0);

                    // check the version
                    if (comparePatchVersion(xmlInstallerNode, ref vPatchVersion, ref vCompareVersion) < 0)
                    {
                        // Example: with PatchOldVersions true, PatchPluginsOldVersions absent and
                        // an outdated installer, patches still run but plugin feeds are skipped.
                        bProcessPatches = bPatchOldVersions;    // determines if patches that are not an installer should be processed
                        bProcessPlugins = bPatchPluginsOldVersions;  // determines if plugins should be updated

                        bool bMandatory = false;
                        string strMinVersion = xParse.getChildElementText(xmlInstallerNode, "MinimumVersion", true);

                        if (strMinVersion != null)
                        {
                            Version vMinVersion = new Version(strMinVersion);
                            if (vCompareVersion.CompareTo(vMinVersion) < 0)
                            {
                                bMandatory = true;
                            }
                        }

                        // read the installer info
                        string strName = xParse.getChildElementText(xmlInstallerNode, "ComponentName", false);
                        string strNotesURL = xParse.getChildElementText(xmlInstallerNode, "NotesURL", false);

                        // ask user they want to download
                        dlgUpdateFound dlgFound = new dlgUpdateFound(strName,
                                                                     vCompareVersion.ToString(),
                                                                     vPatchVersion.ToString(),
                                                                     bMandatory, strNotesURL);
                        // The dialog carries the worker thread in its Tag and is passed as
                        // UserState, so the progress handler gets both the dialog and the thread
                        // waiting on it.
                        dlgFound.Tag = Thread.CurrentThread;
                        if (bgwWorker != null)
                        {
                            // After reporting, the worker suspends itself and continues only when
                            // another thread resumes it; DialogResult is read after that.
                            bgwWorker.ReportProgress((int)UpdateUtil.UpdateStatus.FOUND_INSTALLER, dlgFound);

                            // wait 
                            Thread.CurrentThread.Suspend();
                        }
                        // Without a worker no dialog is shown, so DialogResult keeps the Form
                        // default None and the installer is not downloaded.
                        DialogResult dr = dlgFound.DialogResult;

                        if (dr == DialogResult.OK)
                        {
                            if (bgwWorker != null)
                            {
                                string strMsg = String.Format(Resources.MSG_DOWNLOADING_INSTALLER, strName);
                                bgwWorker.ReportProgress((int)UpdateUtil.UpdateStatus.DLOAD_INSTALLER, strMsg);
                            }

                            // processInstaller returns false once it has launched the installer,
                            // which ends this loop and every later update stage. A failed download
                            // returns true, and the next installer is tried.
                            bSuccess = processInstaller(xmlInstallerNode);
                        }
                    }

                    if (!bSuccess)
                    {
                        break;
                    }
                }
            }

            return bSuccess;
        }


        /// <summary>
        /// Derives a local file name from the last URL segment, downloads the file into the
        /// Internet cache folder and starts it elevated. Returns false on success so callers stop,
        /// and true after showing a failure message.
        /// </summary>
        private bool processInstaller(XmlNode nodeInstaller)
        {
            bool bSuccess = true;

            // read the installer info
            bool bDownloadSuccess = false;
            string strInstallerURL = xParse.getChildElementText(nodeInstaller, "InstallerURL", true);
            string strLocalPath = null;

            if (strInstallerURL != null)
            {
                // Requires a slash past position 0 and a non-empty name after the last slash; a
                // URL ending in '/' yields no file.
                int iLast = strInstallerURL.LastIndexOf('/');
                if ((iLast > 0) && (iLast < strInstallerURL.Length -1))
                {
                    string strLocalFile = strInstallerURL.Substring(iLast + 1);

                    // validate the file name and convert the extension to .exe
                    int iExt = strLocalFile.LastIndexOf(".");
                    // The extension dot must not be the first or last character. Only egp, exe and
                    // msi, in any case, are accepted.
                    if ((iExt > 0) && (iExt < strLocalFile.Length -1))
                    {
                        string ext = strLocalFile.Substring(iExt + 1).ToLower();
                        bool bEncGzip = false;

                        // Example: a last segment 'Setup.EGP' gives ext 'egp', local file
                        // 'Setup.exe' and decrypt-plus-gunzip on download. 'Setup.zip' sets
                        // strLocalFile to null, which later reports a download failure.
                        if (ext.CompareTo("egp") == 0)
                        {
                            strLocalFile = String.Format("{0}.exe", strLocalFile.Substring(0, iExt));
                            bEncGzip = true;
                        }
                        else if ((ext.CompareTo("exe") != 0) && (ext.CompareTo("msi") != 0))
                        {
                            strLocalFile = null;
                        }

                        if (strLocalFile != null)
                        {
                            // save to the local Temporary Internet Files folder which should wind up in the local cache
                            string strTempDir = Environment.GetFolderPath(Environment.SpecialFolder.InternetCache).ToString();
                            // downloadPatch opens the target with FileMode.Create, so an earlier
                            // file of the same name in this folder is overwritten.
                            strLocalPath = String.Format("{0}\\{1}", strTempDir, strLocalFile);

                            // download the patch
                            bDownloadSuccess = downloadPatch(strInstallerURL, strLocalPath, bEncGzip);
                        }
                    }
                }
            }

            // Covers a rejected URL, a rejected file name and a failed download alike; each shows
            // the same message.
            if (bDownloadSuccess == false)
            {
                string strTitle = Resources.TITLE_DOWNLOAD_FAILED;
                string strMsg = Resources.MSG_DOWNLOAD_FAILED;

                // notify user that we failed to download the patch
                MessageBox.Show(strMsg, strTitle, MessageBoxButtons.OK, MessageBoxIcon.Error);
            }
            else
            {
                bSuccess = false;   // tell client-based updates to stop processing

                BootCommon.Instance.runAsAdmin(strLocalPath, null, 0);
            }

            return bSuccess;
        }


        /// <summary>
        /// Applies each outdated Patch node in feed order, depending on whether the framework is
        /// already loaded and whether this process has admin rights. Returns false only when a
        /// non-admin user has been sent to the elevated updater.
        /// </summary>
        private bool processPatches(BackgroundWorker bgwWorker, XmlNode xmlRoot, bool bDeveloperMode)
        {
            bool bSuccess = true;

            AssemblyUtil aUtil = AssemblyUtil.Instance;

            // now get the list of patches that are available
            XmlNodeList xmlPatches = xmlRoot.SelectNodes("Patch");
            if (xmlPatches != null)
            {
                // Both checks are made once before the loop, so the branch taken does not change
                // between patches.
                bool bLoaded = aUtil.isFrameworkLoaded();
                bool bAdmin = BootCommon.Instance.haveAdminRights();

                foreach (XmlNode xmlPatchNode in xmlPatches)
                {
                    Version vPatchVersion = new Version(0, 0, 0, 0);
                    Version vCompareVersion = new Version(0, 0, 0, 0);

                    if (comparePatchVersion(xmlPatchNode, ref vPatchVersion, ref vCompareVersion) < 0)
                    {
                        // If the framework is loaded, show one restart notice and stop, leaving
                        // bSuccess true. With admin rights, apply the patch and continue; a failed
                        // patch is ignored. Otherwise notify the user, launch SynergyUpdater.exe
                        // elevated, return false and stop.
                        if (bLoaded)
                        {
                            // if synergy is running, we cannot have patches, so send a message 
                            string strTitle = Resources.TITLE_PATCH_AVAILABLE;
                            string strMsg = Resources.MSG_PATCH_AVAILABLE_RESTART;
                            MessageBox.Show(strMsg, strTitle, MessageBoxButtons.OK, MessageBoxIcon.Information);
                            break;
                        }
                        else if (bAdmin)
                        {
                            // the user has administrative rights, so apply the patch
                            processPatch(bgwWorker, xmlPatchNode);
                        }
                        else
                        {
                            bSuccess = false;

                            // tell the user there is a patch and how to explicitly start the updater
                            string strTitle = Resources.TITLE_PATCH_AVAILABLE;
                            string strMsg = Resources.MSG_PATCH_AVAILABLE_UAC;
                            MessageBox.Show(strMsg, strTitle, MessageBoxButtons.OK, MessageBoxIcon.Information);

                            // restart the updater with explicit administrative rights to update
                            string strProgramPath = String.Format("{0}\\SynergyUpdater.exe", AssemblyUtil.Instance.getApplicationDirectory());
                            // -dev is passed only in developer mode; otherwise the updater gets no
                            // arguments.
                            string strArgs = (bDeveloperMode ? "-dev" : null);
                            BootCommon.Instance.runAsAdmin(strProgramPath, strArgs, 0);

                            break;

                        }
                    }
                }
            }

            return bSuccess;
        }


        /// <summary>
        /// Replaces one application file from the patch URL, keeping the old file as a .bak copy,
        /// and returns true only when the download succeeded. On failure it moves the backup back
        /// into place.
        /// </summary>
        private bool processPatch(BackgroundWorker bgwWorker, XmlNode nodePatch)
        {
            bool bResult = false;

            string strPatchURL = xParse.getChildElementText(nodePatch, "PatchURL", true);
            string strLocalFile = xParse.getChildElementText(nodePatch, "LocalFile", true);
            string strDescription = xParse.getChildElementText(nodePatch, "Description", true);

            if ((strPatchURL != null) && (strLocalFile != null))
            {
                if ((strDescription != null) && (bgwWorker != null))
                {
                    string strMsg = String.Format(Resources.MSG_DOWNLOADING_PATCH, strDescription);
                    bgwWorker.ReportProgress((int)UpdateUtil.UpdateStatus.DLOAD_PATCH, strMsg);
                }

                // Example: LocalFile 'Foo.dll' gives '<appdir>\Foo.dll' and the backup
                // '<appdir>\Foo.dll.bak'.
                string strLocalPath = String.Format("{0}\\{1}", AssemblyUtil.Instance.getApplicationDirectory(), strLocalFile);
                string strLocalPathExp = strLocalPath + ".bak";

                // make sure the previous backup was deleted
                if (File.Exists(strLocalPathExp))
                {
                    // A stale .bak from an earlier patch must go first, since File.Move fails when
                    // the destination exists; delete errors are swallowed.
                    try
                    {
                        File.Delete(strLocalPathExp);
                    }
                    catch (Exception)
                    {
                    }
                }

                // move the old version to a new name, then download file.  a later step will delete the old version
                if (!File.Exists(strLocalPathExp))
                {
                    // If the .bak could not be deleted, the whole patch is skipped and false is
                    // returned. A failed move is swallowed here and caught by the check below.
                    try
                    {
                        File.Move(strLocalPath, strLocalPathExp);
                    }
                    catch (Exception)
                    {
                    }

                    // Downloads only when the old file was moved aside or never existed. If the
                    // move failed on an existing file, nothing is touched and false is returned.
                    if (File.Exists(strLocalPathExp) || (!File.Exists(strLocalPath)))
                    {
                        // Decryption is chosen from the URL suffix, case-insensitively, not from
                        // LocalFile.
                        bool bEncGzip = strPatchURL.EndsWith(".egp", true, null);
                        bResult = downloadPatch(strPatchURL, strLocalPath, bEncGzip);
                        // On failure the partial download is deleted and the backup moved back. If
                        // there was no backup, the move throws and is ignored, leaving no file.
                        if (!bResult)
                        {
                            // undo the backup
                            try
                            {
                                File.Delete(strLocalPath);
                                File.Move(strLocalPathExp, strLocalPath);
                            }
                            catch (Exception)
                            {
                            }
                        }
                    }
                }

            }

            return bResult;
        }


        //------------------------------------------------------------
        // Given an update node, indicate if its patch version is newer 
        // or older than the what is loaded in memory.
        //------------------------------------------------------------
        private int comparePatchVersion(XmlNode node, ref Version vPatchVersion, ref Version vCompareVersion)
        {
            // Returns below zero when the node should be applied, zero when the local copy
            // matches, and above zero when it should be skipped. The refs receive the feed version
            // and the local version used. A node without a Version element returns 0 and leaves
            // the refs as the caller passed them.
            int iResult = 0;        // assume that they are identical
            AssemblyUtil aUtil = AssemblyUtil.Instance;

            string strVersion = xParse.getChildElementText(node, "Version", true);
            if (strVersion != null)
            {
                // Without CompareFile the node describes the framework itself and is compared with
                // vSynergyVersion; otherwise the named file under the application directory
                // decides.
                string strCompareFile = xParse.getChildElementText(node, "CompareFile", true);
                bool bMissingMeansInstall = false;

                // A malformed Version string throws out of this method and through its callers.
                vPatchVersion = new Version(strVersion);
                if (!xParse.getChildElementBoolean(node, "InstallIfMissing", ref bMissingMeansInstall))
                {
                    bMissingMeansInstall = false;
                }

                // handle special case for synergy framework
                if (strCompareFile == null)
                {
                    // compare version of the framework
                    iResult = vSynergyVersion.CompareTo(vPatchVersion);
                    vCompareVersion = vSynergyVersion;  // we always know the version of the loaded code
                }
                else
                {
                    // first, try to access the file
                    string strCheckFilePath = String.Format("{0}\\{1}", aUtil.getApplicationDirectory(), strCompareFile);
                    // Example: if the file is absent and InstallIfMissing is true, the result is
                    // -1 and the file is installed; if InstallIfMissing is absent or false, the
                    // result is 1.
                    if (!File.Exists(strCheckFilePath))
                    {
                        iResult = (bMissingMeansInstall ? -1 : 1);        // if missing, we may need to install, else the patch is skipped
                    }
                    else
                    {
                        // compare the file size if one is given, otherwise the assembly version
                        long lLen = -1;

                        // CompareSize counts only when it parses and is above zero. In that case
                        // the sizes decide, and the local version ref stays at 0.0.0.0.
                        if (!xParse.getChildElementLong(node, "CompareSize", ref lLen))
                        {
                            lLen = -1;
                        }

                        if (lLen > 0)
                        {
                            try
                            {
                                FileInfo aFile = new FileInfo(strCheckFilePath);
                                if (aFile != null)
                                {
                                    // Any size difference, larger or smaller, means update; equal
                                    // size means current. If FileInfo throws, iResult stays 0.
                                    iResult = (aFile.Length != lLen ? -1 : 0);
                                }
                            }
                            catch (Exception)
                            {
                            }
                        }
                        else
                        {
                            // When the file has no readable assembly version, iResult stays 0 and
                            // the patch is not applied.
                            Version vFileVersion = aUtil.getAssemblyVersion(strCheckFilePath);
                            if (vFileVersion != null)
                            {
                                vCompareVersion = vFileVersion;
                                iResult = vFileVersion.CompareTo(vPatchVersion);
                            }
                        }
                    }
                }

            }

            // if necessary, check dependencies 
            if (iResult < 0)
            {
                // Dependencies are checked only for nodes that would otherwise apply. Every
                // Require must pass, and the first failure turns the result into 1, which skips
                // the patch.
                XmlNodeList nodes = node.SelectNodes("Require");
                if (nodes != null)
                {
                    foreach (XmlNode nodeDepend in nodes)
                    {
                        string strRequireFile = xParse.getChildElementText(nodeDepend, "RequireFile", true);
                        if (strRequireFile != null)
                        {
                            // first, try to access the file
                            string strDependFilePath = String.Format("{0}\\{1}", aUtil.getApplicationDirectory(), strRequireFile);
                            if (!File.Exists(strDependFilePath))
                            {
                                iResult = 1;        // required file is missing, so the patch is skipped
                                break;
                            }
                            else
                            {
                                string strRequireVersion = xParse.getChildElementText(nodeDepend, "RequireVersion", true);
                                // A Require without RequireVersion only needs the file to exist.
                                if (strRequireVersion != null)
                                {
                                    Version vRequireVersion = new Version(strRequireVersion);
                                    Version vFileVersion = aUtil.getAssemblyVersion(strDependFilePath);

                                    bool bRequireExact = false;

                                    if (!xParse.getChildElementBoolean(nodeDepend, "RequireExactVersion", ref bRequireExact))
                                    {
                                        bRequireExact = false;
                                    }

                                    // With RequireExactVersion the file version must equal
                                    // RequireVersion; otherwise it must be at least
                                    // RequireVersion, so 2.0.5 fails against 2.1. A missing
                                    // assembly version fails both checks.
                                    if (bRequireExact)
                                    {
                                        if ((vFileVersion != null) && (vFileVersion.CompareTo(vRequireVersion) == 0))
                                        {
                                            continue;
                                        }
                                        iResult = 1;       // required version not met, so the patch is skipped
                                        break;
                                    }
                                    else if ((vFileVersion == null) || (vFileVersion.CompareTo(vRequireVersion) < 0))
                                    {
                                        iResult = 1;       // required version not met, so the patch is skipped
                                        break;
                                    }
                                }
                            }
                        }
                    }
                }
            }

            return iResult;
        }

        /// <summary>
        /// Streams the URL's response body into strLocalFileName and returns true only if the whole
        /// copy finished. For .egp data the response is decrypted and then gunzipped on the fly.
        /// Any exception gives false and may leave a partial file on disk.
        /// </summary>
        private bool downloadPatch(string strURL, string strLocalFileName, bool bEncGzipFile)
        {
            Stream strmLocalFile = null;
            HttpWebResponse wresp = null;
            Stream strm = null;
            bool bLocalOpened = false;
            bool bResult = false;

            try
            {
                HttpWebRequest wrReq = (HttpWebRequest)WebRequest.Create(strURL);
                wresp = (HttpWebResponse)wrReq.GetResponse();
                strm = wresp.GetResponseStream();

                if (bEncGzipFile)
                {
                    // setup the decryption provider and create a symmetric key
                    SymmetricAlgorithm aCryptProvider = Crypto.Instance.createSymmetricCrypto(strURL);
                    // The algorithm is requested from Crypto.Instance with the URL as its
                    // argument; its decryptor wraps the raw response stream.
                    CryptoStream csDecrypt = new CryptoStream(strm, aCryptProvider.CreateDecryptor(), CryptoStreamMode.Read);

                    // setup the gzip buffer
                    System.IO.Compression.GZipStream gzStream = new System.IO.Compression.GZipStream(csDecrypt, System.IO.Compression.CompressionMode.Decompress);

                    // From here on, each read pulls data through gzip, then the decryptor, then
                    // the response stream.
                    strm = gzStream;
                }

                // create a file on the local file system
                strmLocalFile = new FileStream(strLocalFileName, FileMode.Create, FileAccess.Write, FileShare.None);
                // Tracks whether the catch block must close the file; FileMode.Create truncates
                // any existing file at this path.
                bLocalOpened = true;

                // buffers
                int iReadSize = 2048;
                // Reads are capped at iReadSize, so the extra byte in the buffer is never filled.
                byte[] pBuffer = new byte[iReadSize + 1];

                // now read through the data
                int iTotalByteRead = strm.Read(pBuffer, 0, iReadSize);
                // Read may return fewer bytes than asked; only a return of 0 marks the end of the
                // stream.
                while (iTotalByteRead > 0)
                {
                    strmLocalFile.Write(pBuffer, 0, iTotalByteRead);
                    iTotalByteRead = strm.Read(pBuffer, 0, iReadSize);
                }

                strmLocalFile.Flush();
                strmLocalFile.Close();
                bLocalOpened = false;
                strm.Close();
                wresp.Close();

                bResult = true;

            }
            catch (Exception)
            {
                // Only the streams are closed here. The partly written file remains, and
                // processPatch deletes it when it restores its backup.
                if (bLocalOpened)
                {
                    strmLocalFile.Close();
                }
                try
                {
                    if (strm != null)
                    {
                        strm.Close();
                    }
                }
                catch (Exception)
                {
                }
                try
                {
                    if (wresp != null)
                    {
                        wresp.Close();
                    }
                }
                catch (Exception)
                {
                }
            }

            return bResult;
        }


        /// <summary>
        /// Fetches and parses the feed from the URL and returns its root element. Returns null on
        /// any failure, such as an unreachable server or malformed XML.
        /// </summary>
        private XmlNode getUpdateInfoXML(string strURL)
        {
            XmlNode node = null;

            try
            {
                XmlDocument xmlDoc = new XmlDocument();
                XmlReaderSettings settings = new XmlReaderSettings();
                // DTDs are skipped rather than rejected, so a feed with a DOCTYPE still loads.
                settings.DtdProcessing = DtdProcessing.Ignore;
                using (XmlReader reader = XmlReader.Create(strURL, settings))
                {
                    xmlDoc.Load(reader);
                }

                // Callers run SelectNodes relative to this root, so Installer, Patch and
                // PluginPatch nodes must be its direct children.
                node = xmlDoc.DocumentElement;
            }
            catch (Exception)
            {
                node = null;
            }

            return node;
        }

    }
}
