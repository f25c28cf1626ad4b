/*
 * Builds an error report for the user and support staff, saving a JPEG of the primary screen and a
 * text log to the desktop, then shows a message box and, outside development mode, opens the
 * support site. HandleException is the single entry point and drives the rest: ExceptionToString
 * and EnhancedStackTrace render the exception chain, SysInfoToString adds machine and assembly
 * details, TakeScreenshotPrivate captures the screen, and appendIsolatedStorageFiles copies the
 * licence library's isolated-storage files into the log. The singleton holds one shared value, the
 * assembly captured at construction, which names code locations and supplies version details.
 * Every step catches its own errors, so any part that fails still leaves the message box shown.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text;
using System.Windows.Forms;
using System.Diagnostics;
using System.IO;
using System.Drawing;
using System.Drawing.Imaging;
using System.Reflection;
using System.Security.Principal;
using System.Net;
using System.IO.IsolatedStorage;

namespace com.galdalor.pelnevan.synergy.bootstrap
{
    public class SupportUtil
    {
        /// <summary>
        /// Created lazily by Instance; no public constructor exists, so this is the only
        /// SupportUtil in the process.
        /// </summary>
        private static SupportUtil suInstance = null;
        private static object objLock = new object();

        public static SupportUtil Instance
        {
            get
            {
                // The lock makes the null check and the construction one atomic step, so two
                // threads calling Instance at once cannot each build an instance.
                lock (objLock)
                {
                    if (suInstance == null)
                    {
                        suInstance = new SupportUtil();
                    }
                    return suInstance;
                }
            }
        }

        public static void Initialize()
        {
            // Reading Instance forces construction, which fixes assParent before any exception has
            // to be handled.
            SupportUtil objInstance = SupportUtil.Instance;
        }

        /// <summary>
        /// Assembly whose file name stands in for frames without source information and whose code
        /// base, name, version and file date go into the system info.
        /// </summary>
        private System.Reflection.Assembly assParent;


        private SupportUtil()
        {
            assParent = Assembly.GetEntryAssembly();

            // GetEntryAssembly returns null when there is no managed entry point, such as when the
            // process is started by unmanaged code; the calling assembly is then used instead.
            if (assParent == null)
            {
                assParent = Assembly.GetCallingAssembly();
            }
        }

        /// <summary>
        /// Returns a header line followed by one StackFrameToString block per frame; given null, it
        /// records the current thread's stack instead, so this method's own frame is included.
        /// </summary>
        public string EnhancedStackTrace(Exception ex)
        {
            StackTrace stackTrace = null;
            if (ex != null)
            {
                // The true argument asks for file, line and column data, which exists only where
                // debug symbols are present.
                stackTrace = new StackTrace(ex, true);
            }
            else
            {
                stackTrace = new StackTrace(true);
            }

            Int32 frameIndex = 0;
            StringBuilder rtnStringBuilder = new StringBuilder();

            rtnStringBuilder.Append(Environment.NewLine);
            rtnStringBuilder.Append("---- Stack Trace ----");
            rtnStringBuilder.Append(Environment.NewLine);

            for (frameIndex = 0; frameIndex <= stackTrace.FrameCount - 1; frameIndex++)
            {
                System.Diagnostics.StackFrame objFrame = stackTrace.GetFrame(frameIndex);
                MethodBase objMethodBase = objFrame.GetMethod();
                rtnStringBuilder.Append(StackFrameToString(objFrame));
            }

            rtnStringBuilder.Append(Environment.NewLine);

            return rtnStringBuilder.ToString();
        }

        /// <summary>
        /// Formats a frame as "Namespace.Type.Method(p As Type, ...)" on one line, with its
        /// location on the next.
        /// </summary>
        private string StackFrameToString(StackFrame sf)
        {
            StringBuilder sb = new StringBuilder();
            Int32 intParamIndex = 0;
            MemberInfo mi = sf.GetMethod();

            sb.Append("   ");
            sb.Append(mi.DeclaringType.Namespace);
            sb.Append(".");
            sb.Append(mi.DeclaringType.Name);
            sb.Append(".");
            sb.Append(mi.Name);

            // build method params

            System.Reflection.ParameterInfo[] objParameters = sf.GetMethod().GetParameters();
            sb.Append("(");
            intParamIndex = 0;
            foreach (System.Reflection.ParameterInfo objParameter in objParameters)
            {
                intParamIndex += 1;

                // intParamIndex is already 1 for the first parameter, so the comma goes only
                // between parameters; for (int a, string b) the result is "(a As Int32, b As
                // String)".
                if (intParamIndex > 1)
                {
                    sb.Append(", ");
                }

                sb.Append(objParameter.Name);
                sb.Append(" As ");
                sb.Append(objParameter.ParameterType.Name);
            }
            sb.Append(")");
            sb.Append(Environment.NewLine);

            // build method details (IL Offset and Native Offset are useless due to native code gen)
            sb.Append("       ");
            // With no symbols the file name is null or empty, so the frame is labelled with
            // assParent's file name, not the frame's own module, plus the native offset after "N".
            if (sf.GetFileName() == null || sf.GetFileName().Length == 0)
            {
                sb.Append(System.IO.Path.GetFileName(assParent.CodeBase));
                sb.Append(": N ");
                // The custom format pads with zeros to at least five digits, so an offset of 42
                // prints as "00042".
                sb.Append(string.Format("{0:#00000}", sf.GetNativeOffset()));
            }
            else
            {
                sb.Append(System.IO.Path.GetFileName(sf.GetFileName()));
                sb.Append(": line ");
                sb.Append(string.Format("{0:#0000}", sf.GetFileLineNumber()));
                sb.Append(", col ");
                sb.Append(string.Format("{0:#00}", sf.GetFileColumnNumber()));
                if (sf.GetILOffset() != StackFrame.OFFSET_UNKNOWN)
                {
                    sb.Append(", IL ");
                    sb.Append(string.Format("{0:#0000}", sf.GetILOffset()));
                }
            }
            sb.Append(Environment.NewLine);
            return sb.ToString();
        }

        /// <summary>
        /// Writes the screenshot and log, then always shows a message box whose text and title
        /// depend on bFatal; with a null exception, the failure falls into the inner catch.
        /// </summary>
        public void HandleException(Exception objException, bool bFatal)
        {
            // Captured once, so the file names and the log header share a single timestamp.
            DateTime dtmNow = DateTime.Now;
            string strMessage = string.Empty;
            string strExceptionString;
            string strExceptionType;
            string strUser;
            string strDesktopDirectory;
            string strLogFileName;
            string strScreenFileName;
            string strPrefix;

            try
            {
                strExceptionString = string.Empty;
                strExceptionType = string.Empty;
                try
                {
                    strExceptionString = ExceptionToString(objException);
                    strExceptionType = objException.GetType().FullName;
                }
                catch (Exception excAnyErrorGettingExceptionString)
                {
                    // If the exception cannot be rendered, the log still gets this text and the
                    // type is left empty, so the report carries on.
                    strExceptionString = "Error '" + excAnyErrorGettingExceptionString.Message + "' while generating exception string";
                    strExceptionType = string.Empty;
                }

                strUser = this.UserIdentity();
                strUser = strUser.Replace('\\', '_');

                strDesktopDirectory = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory);
                // Yields "DOMAIN_user__yyyyMMdd_HHmmssff__", with hundredths of a second, so
                // reports written in quick succession get different names.
                strPrefix = String.Format("{0}__{1}__", strUser, dtmNow.ToString("yyyyMMdd_HHmmssff"));

                strScreenFileName = String.Format("{0}{1}", strPrefix, "ScreenShot.jpg");
                strLogFileName = String.Format("{0}{1}", strPrefix, "DebugLog.txt");

                // generate info right away for debugger - taking screen and app info are prone to exceptions themselves, and we want this run regardless
                this.SysInfoToString(false);

                // Each element's position is the format index the MSG_LOG_EXCEPTION resource
                // refers to; index 0 is Environment.NewLine so the resource can place line breaks.
                string[] objReplacements = 
                    {
                            Environment.NewLine,
                            dtmNow.ToLongDateString(),
                            dtmNow.ToLongTimeString(),
                            strScreenFileName,
                            strLogFileName,
                            strExceptionType,
                            strExceptionString,
                            this.SysInfoToString(false)
                        };

                string strOutput = string.Format(Properties.Resources.MSG_LOG_EXCEPTION, objReplacements);
                    

                // The screenshot and the log each have their own try, so a failure in one does not
                // stop the other or the message box.
                try
                {
                    string strScreenShotFileName = string.Format("{0}\\{1}", strDesktopDirectory, strScreenFileName);
                    this.TakeScreenshotPrivate(strScreenShotFileName);
                }
                catch (Exception excTakingScreenshot)
                {
                    // we tried
                }

                try
                {
                    string strLogFileFullName = string.Format("{0}\\{1}", strDesktopDirectory, strLogFileName);
                    // FileMode.Create overwrites a file of the same name, and FileShare.Read lets
                    // other programs read it while it is being written.
                    FileStream objSysInfoFile = File.Open(strLogFileFullName, FileMode.Create, FileAccess.Write, FileShare.Read);
                    StreamWriter objStreamWriter = new StreamWriter(objSysInfoFile);
                    objStreamWriter.Write(strOutput);
                    // Isolated-storage contents are appended after the formatted report, through
                    // the same writer, before the flush and close.
                    this.appendIsolatedStorageFiles(objStreamWriter);
                    objStreamWriter.Flush();
                    objStreamWriter.Close();
                }
                catch (Exception excWritingFile)
                {
                    // we tried
                }

                // The message names the two files but not their folder; the resource text states
                // that they are on the desktop.
                strMessage = string.Format(
                              bFatal ? Properties.Resources.MSG_FATAL_EXCEPTION : Properties.Resources.MSG_NONFATAL_EXCEPTION,
                              Environment.NewLine,
                              strScreenFileName,
                              strLogFileName);
            }
            catch (Exception excLoggingException) // major error
            {
                // Anything thrown outside the inner tries, including by string.Format, lands here,
                // and the user then sees the raw exception text in place of the file names.
                strMessage = "Error '" + excLoggingException.Message + "' occurred while handling exception:  " + objException.ToString();
            }

            String strTitle = bFatal ? Properties.Resources.TITLE_FATAL_EXCEPTION : Properties.Resources.TITLE_NONFATAL_EXCEPTION;
            MessageBox.Show(strMessage, strTitle, MessageBoxButtons.OK, MessageBoxIcon.Error);

            // The support site is opened only when BootCommon reports that development mode is
            // off. Where no program opens web addresses (Mono without one) the start throws, and
            // that must not raise this report again.
            if (!BootCommon.Instance.getDevelopmentMode())
            {
                try { Process.Start("https://helpdesk.example/"); }
                catch (System.ComponentModel.Win32Exception) { }
            }
        }

        /// <summary>
        /// Recurses into InnerException before writing this exception, so the innermost comes
        /// first; for A wrapping B wrapping C, the output is two "(Inner Exception)" markers, then
        /// C, "(Outer Exception)", B, "(Outer Exception)", A.
        /// </summary>
        private string ExceptionToString(Exception objException)
        {
            StringBuilder sb = new StringBuilder();

            if (objException.InnerException != null)
            {
                sb.Append("(Inner Exception)");
                sb.Append(Environment.NewLine);
                sb.Append(this.ExceptionToString(objException.InnerException));
                sb.Append(Environment.NewLine);
                sb.Append("(Outer Exception)");
                sb.Append(Environment.NewLine);
            }

            sb.Append("Exception Source:      ");
            // Each property read has its own try, so one that throws writes its error message in
            // place of the value and the rest of the report still goes out.
            try { sb.Append(objException.Source); }
            catch (Exception excGettingException) { sb.Append(excGettingException.Message); }
            sb.Append(Environment.NewLine);

            sb.Append("Exception Type:        ");
            try { sb.Append(objException.GetType().FullName); }
            catch (Exception excGettingException) { sb.Append(excGettingException.Message); }
            sb.Append(Environment.NewLine);

            sb.Append("Exception Message:     ");
            try { sb.Append(objException.Message); }
            catch (Exception excGettingException) { sb.Append(excGettingException.Message); }
            sb.Append(Environment.NewLine);

            sb.Append("Exception Target Site: ");
            // TargetSite can be null, such as for an exception that was never thrown; the Name
            // access then throws and the catch writes that message.
            try { sb.Append(objException.TargetSite.Name); }
            catch (Exception excGettingException) { sb.Append(excGettingException.Message); }
            sb.Append(Environment.NewLine);

            try
            {
                string strStackTrace = this.EnhancedStackTrace(objException);
                sb.Append(strStackTrace);
            }
            catch (Exception excGettingException)
            {
                sb.Append(excGettingException.Message);
            }

            sb.Append(Environment.NewLine);

            return sb.ToString();

        }

        /// <summary>
        /// Looks for an installed encoder whose MIME type matches exactly, and returns null when
        /// none does.
        /// </summary>
        private ImageCodecInfo GetEncoderInfo(String strMimeType)
        {
            Int32 intEncoderIndex = 0;
            ImageCodecInfo[] arrImageEncoders = null;

            arrImageEncoders = ImageCodecInfo.GetImageEncoders();

            for (intEncoderIndex = 0; intEncoderIndex < arrImageEncoders.Length; intEncoderIndex++)
            {
                if (arrImageEncoders[intEncoderIndex].MimeType == strMimeType)
                {
                    return arrImageEncoders[intEncoderIndex];
                }
            }

            return null;
        }

        /// <summary>
        /// The Quality parameter, given here as 80 by the caller, runs from 0 to 100, with higher
        /// values meaning better images and larger files.
        /// </summary>
        private void BitmapToJPEG(Bitmap objBitmap, String strFilename, Int64 lngCompression)
        {
            EncoderParameters objEncoderParameters = new EncoderParameters(1);
            ImageCodecInfo objImageEncoder = GetEncoderInfo("image/jpeg");

            //The Quality Encoder Parameters are Int64 datatype
            objEncoderParameters.Param[0] = new EncoderParameter(System.Drawing.Imaging.Encoder.Quality, lngCompression);

            objBitmap.Save(strFilename, objImageEncoder, objEncoderParameters);
        }

        private string TakeScreenshotPrivate(String strFilename)
        {
            Rectangle objBounds = Screen.PrimaryScreen.Bounds;
            // Sized by Right and Bottom, so a 1920x1080 primary screen at the origin gives a
            // 1920x1080 bitmap.
            Bitmap objBitmap = new Bitmap(objBounds.Right, objBounds.Bottom);
            Graphics objMemoryGraphics = Graphics.FromImage(objBitmap);

            IntPtr hdcMemory = objMemoryGraphics.GetHdc();
            IntPtr hdcScreen = Win32Util.GetDC(IntPtr.Zero);
            Win32Util.BitBlt(hdcMemory, 0, 0, objBounds.Right, objBounds.Bottom, hdcScreen, 0, 0, Win32Util.SRCCOPY);
            // While the HDC is held, the Graphics object cannot be used, so it is released right
            // after the copy; the screen DC is released as well.
            objMemoryGraphics.ReleaseHdc(hdcMemory);
            Win32Util.ReleaseDC(IntPtr.Zero, hdcScreen);

            string strFilenameLCase = strFilename.ToLower();

            // The check is on the lower-cased name, so "shot.JPG" is kept as it is, while
            // "shot.png" becomes "shot.png.jpg"; the returned name is the one actually written.
            if (!strFilenameLCase.EndsWith(".jpg") && !strFilenameLCase.EndsWith(".jpeg"))
            {
                strFilename += ".jpg";
            }

            BitmapToJPEG(objBitmap, strFilename, 80);

            return strFilename;
        }

        /// <summary>
        /// Each lookup that can fail has its own try, so one failure shows as a message in its
        /// field and does not end the report; the stack trace is added only when the flag is set,
        /// and both calls pass false.
        /// </summary>
        private string SysInfoToString(bool blnIncludeStackTrace)
        {
            StringBuilder sb = new StringBuilder();

            sb.Append("Date and Time:         ");
            // This is the current time at the moment of the call, taken separately from
            // HandleException's timestamp.
            sb.Append(DateTime.Now);
            sb.Append(Environment.NewLine);

            sb.Append("Machine Name:          ");
            try { sb.Append(Environment.MachineName); }
            catch (Exception excGettingProperty) { sb.Append(excGettingProperty.Message); }
            sb.Append(Environment.NewLine);

            sb.Append("IP Address:            ");
            sb.Append(this.GetCurrentIP());
            sb.Append(Environment.NewLine);

            sb.Append("Current User:          ");
            sb.Append(this.UserIdentity());
            sb.Append(Environment.NewLine);
            sb.Append(Environment.NewLine);

            sb.Append("Application Domain:    ");
            try { sb.Append(System.AppDomain.CurrentDomain.FriendlyName); }
            catch (Exception excGettingProperty) { sb.Append(excGettingProperty.Message); }
            sb.Append(Environment.NewLine);

            sb.Append("Assembly Codebase:     ");
            try { sb.Append(assParent.CodeBase); }
            catch (Exception excGettingProperty) { sb.Append(excGettingProperty.Message); }
            sb.Append(Environment.NewLine);

            sb.Append("Assembly Full Name:    ");
            try { sb.Append(assParent.FullName); }
            catch (Exception excGettingProperty) { sb.Append(excGettingProperty.Message); }
            sb.Append(Environment.NewLine);

            sb.Append("Assembly Version:      ");
            try { sb.Append(assParent.GetName().Version.ToString()); }
            catch (Exception excGettingProperty) { sb.Append(excGettingProperty.Message); }
            sb.Append(Environment.NewLine);

            sb.Append("Assembly File Date:   ");
            try { sb.Append(this.getAssemblyFileTime(assParent).ToString()); }
            catch (Exception excGettingProperty) { sb.Append(excGettingProperty.Message); }
            sb.Append(Environment.NewLine);
            sb.Append(Environment.NewLine);

            if (blnIncludeStackTrace)
            {
                sb.Append(this.EnhancedStackTrace(null));
            }

            return sb.ToString();
        }

        /// <summary>
        /// DateTime.MaxValue signals that the file time could not be read, such as for an assembly
        /// with an empty Location.
        /// </summary>
        private DateTime getAssemblyFileTime(Assembly objAssembly)
        {
            try
            {
                return File.GetLastWriteTime(objAssembly.Location);
            }
            catch (Exception excGetExecutingFileTime)
            {
                return DateTime.MaxValue;
            }
        }

        private string GetCurrentIP()
        {
            IPHostEntry objIPHostEntry;
            String strIP = String.Empty;

            try
            {
                objIPHostEntry = Dns.GetHostByName(Dns.GetHostName());

                if (objIPHostEntry != null && objIPHostEntry.AddressList != null && objIPHostEntry.AddressList.Length > 0)
                {
                    strIP = objIPHostEntry.AddressList[0].ToString();
                }
            }
            catch (Exception excGetingHostAddress)
            {
                strIP = String.Empty;
            }

            if (strIP.Length <= 0)
            {
                strIP = "127.0.0.1";
            }

            return strIP;
        }

        private string CurrentWindowsIdentity()
        {
            try
            {
                return WindowsIdentity.GetCurrent().Name;
            }
            catch (Exception getCurrentUserNameEx)
            {
                return String.Empty;
            }
        }

        private string CurrentEnvironmentIdentity()
        {
            try
            {
                return Environment.UserDomainName + "\\" + Environment.UserName;
            }
            catch (Exception currentEnvUserEx)
            {
                return String.Empty;
            }
        }

        private string UserIdentity()
        {
            String strUser = CurrentWindowsIdentity();

            if (String.IsNullOrEmpty(strUser))
            {
                strUser = CurrentEnvironmentIdentity();
            }
            return strUser;
        }

        /// <summary>
        /// Writes every file in the licence library assembly's isolated store into the log; if that
        /// assembly cannot be loaded, nothing is written.
        /// </summary>
        private void appendIsolatedStorageFiles(StreamWriter sw)
        {
            AssemblyUtil objUtil = AssemblyUtil.Instance;
            Assembly objQLMAssembly = null;
            Assembly objMainAssembly = null;
            string strAssemblyGUID = string.Empty;

            try
            {
                // A reflection-only load is enough, because the assembly is used only to find its
                // isolated store and none of its code runs.
                objQLMAssembly = Assembly.ReflectionOnlyLoadFrom("QlmLicenseLib.dll");
            }
            catch (Exception excGettingQLMAssembly)
            {
                objQLMAssembly = null;
            }

            try
            {
                string strMainAssemblyPath = string.Format("{0}\\{1}", objUtil.getApplicationDirectory(), "SynergyFramework.dll");
                objMainAssembly = Assembly.LoadFrom(strMainAssemblyPath);
                // Wraps the main framework assembly's GUID in braces, so "abc" becomes "{abc}", to
                // match the licence file's name in the store.
                strAssemblyGUID = string.Format("{{{0}}}", objUtil.getAssemblyGUID(objMainAssembly));

            }
            catch (Exception excGettingMainAssembly)
            {
                objMainAssembly = null;
                // Without the GUID no file is marked as the licence file, but all files are still
                // dumped.
                strAssemblyGUID = string.Empty;
            }

            if (null != objQLMAssembly)
            {
                IsolatedStorageFile objIsolatedStorageFile = objUtil.getAssemblyIsolatedStorage(objQLMAssembly);

                if (null != objIsolatedStorageFile)
                {
                    String[] arrFilenames = objIsolatedStorageFile.GetFileNames("*");

                    if (null != arrFilenames)
                    {
                        foreach (string strFilename in arrFilenames)
                        {
                            // The comparison ignores case, so a stored name that differs from the
                            // braced GUID only in letter case is still marked as the licence file.
                            string strLicense = StringComparer.InvariantCultureIgnoreCase.Compare(strAssemblyGUID, strFilename) == 0 ? "   (QLM License File)" : string.Empty;
                            // Writes three blank lines before each file's header and one after it,
                            // followed by the file's full contents.
                            sw.WriteLine(string.Format("{0}{0}{0}Isolated Storage File:  {1}{2}{0}", Environment.NewLine, strFilename, strLicense));
                            IsolatedStorageFileStream objStream = new IsolatedStorageFileStream(strFilename, FileMode.Open, objIsolatedStorageFile);
                            StreamReader objStreamReader = new StreamReader(objStream);
                            sw.WriteLine(objStreamReader.ReadToEnd());
                            objStreamReader.Close();
                        }
                    }
                }
            }
        }

    }
}
