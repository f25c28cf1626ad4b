using System;
using System.IO;
using System.Reflection;
using System.Security;
using System.Windows.Forms;
using System.IO.IsolatedStorage;
using System.Security.Policy;
using Microsoft.Win32;

namespace com.galdalor.pelnevan.synergy.activationCleanupTool.util
{
	/// <summary>
	/// Locates the product's install and data folders and backs up, restores or deletes its
	/// activation token, data files and licence file. Each step is logged.
	/// </summary>
	public class ActivationUtil
	{
		private const String SynergyFrameworkRegistryKey = "SOFTWARE\\GaldaLor\\GaldaLor Synergy\\Framework";
		private const String InstallDirRegistryValue = "InstallDir";
		private const String DefaultSynergyFolder = "C:\\Program Files\\GaldaLor\\GaldaLor Synergy";
		private const String SynergyFileName = "GaldaLor Synergy.exe";

        public const String ActivationFileName = "{24EAA3C1-3DD7-40E0-AEA3-D20AA17A6005}";
		public const String IniFileName = "SynergySettings.ini";
		public const String MetricsFileName = "SynergyMetrics.dat";
		public const String ResponseFileName = "SynergyMetricsResponse.dat";
		public const String LicenseFileName = "galdalor.lic";

		private static ActivationUtil auInstance = null;
		private static Object objLock = new Object();

		private String strSynergyInstallDir   = String.Empty;
		private String strSynergyRootDataDir  = String.Empty;
		private String strIsolatedStorageDir  = String.Empty;

		private String[] arrActivationFiles = new String[]
		{
			ActivationFileName,
			IniFileName,
			MetricsFileName,
			ResponseFileName,
			LicenseFileName
		};

		private Boolean bWin2000XP;

		private LogFile lfLogFile;


		public String SynergyInstallDir
		{
			get { return strSynergyInstallDir; }
			// Stored without a trailing backslash, like the other folder properties.
			set { strSynergyInstallDir = fixPath(value); }
		}

		public String SynergyRootDataDir
		{
			get { return strSynergyRootDataDir; }
			private set { strSynergyRootDataDir = fixPath(value); }
		}

		public String IsolatedStorageDir
		{
			get { return strIsolatedStorageDir; }
			private set { strIsolatedStorageDir = fixPath(value); }
		}

		public String[] ActivationFiles
		{
			get { return arrActivationFiles; }
		}

		public Boolean IsWin2kOrXP
		{
			get { return bWin2000XP; }
		}


		private ActivationUtil()
		{
			lfLogFile = LogFile.Instance;
			// A major version of 5 or lower means Windows 2000 or XP, where machine-wide
			// application data sits under Documents and Settings.
			bWin2000XP = (Environment.OSVersion.Version.Major <= 5);
			initDirs();
		}


		public static ActivationUtil Instance
		{
			get
			{
				// The lock ensures only one instance is created even if several threads ask at
				// once.
				lock (objLock)
				{
					if (auInstance == null)
					{
						auInstance = new ActivationUtil();
					}
				}
				return auInstance;
			}
		}


		/// <summary>
		/// Runs once from the constructor. The install folder can still be changed later through
		/// its public setter.
		/// </summary>
		private void initDirs()
		{
			SynergyInstallDir = FindSynergyFolder();
            SynergyRootDataDir = String.Format("{0}\\GaldaLor, Inc.\\GaldaLor Synergy", Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData));
            if (IsWin2kOrXP)
            {
                IsolatedStorageDir = "C:\\Documents and Settings\\All Users\\Application Data\\IsolatedStorage";
            }
            else
            {
                IsolatedStorageDir = "C:\\ProgramData\\IsolatedStorage";
            }
		}

		
		/// <summary>
		/// Overwrites the destination. Failures are logged rather than thrown, so one bad file does
		/// not stop the remaining steps.
		/// </summary>
		private void CopyFile(String strSourceFile, String strDestFile)
		{
			try
			{
				File.Copy(strSourceFile, strDestFile, true);
				lfLogFile.WriteLine(String.Format("Copied \"{0}\" to \"{1}\"", strSourceFile, strDestFile));
			}
			catch (Exception)
			{
				lfLogFile.WriteLine(String.Format("Error occurred when copying \"{0}\" to \"{1}\"", strSourceFile, strDestFile));
			}
		}

		
		private void CopyFileToIsolatedStorage(String strSourceFile, IsolatedStorageFile isDestFolder, String strDestName)
		{
			try
			{
				// FileMode.Create overwrites any activation file already in the store.
				IsolatedStorageFileStream isDestFile = new IsolatedStorageFileStream(strDestName, FileMode.Create, FileAccess.Write, FileShare.None, 256, isDestFolder);
				FileStream fsSourceFile = new FileStream(strSourceFile, FileMode.Open, FileAccess.Read);

				Byte[] buffer = new Byte[256];
				Int32 iBytesRead = fsSourceFile.Read(buffer, 0, buffer.Length);
				while (iBytesRead > 0)
				{
					isDestFile.Write(buffer, 0, iBytesRead);
					iBytesRead = fsSourceFile.Read(buffer, 0, buffer.Length);
				}

				isDestFile.Flush();
				isDestFile.Close();
				fsSourceFile.Close();

				lfLogFile.WriteLine(String.Format("Copied file \"{0}\" to IsolatedStorage", strSourceFile));
			}
			catch (Exception)
			{
				lfLogFile.WriteLine(String.Format("Error occurred when copying file \"{0}\" to IsolatedStorage", strSourceFile));
			}
		}

		
		public String FindSynergyFolder()
		{
			String strInstallDir = String.Empty;
			try
			{
				RegistryKey rkLocalMachince = Registry.LocalMachine;
				RegistryKey rkSynergyFramework = rkLocalMachince.OpenSubKey(SynergyFrameworkRegistryKey);
				strInstallDir = (String)rkSynergyFramework.GetValue(InstallDirRegistryValue, String.Empty);
			}
			catch (Exception)
			{
				strInstallDir = String.Empty;
			}
			
			// A missing key makes OpenSubKey return null, and the resulting exception is caught
			// above. Both that case and an empty value fall back to the default folder.
			if (strInstallDir.Length <= 0)
			{
				strInstallDir = DefaultSynergyFolder;
			}

			String strExeFile = null;
			// The registry value may end in a backslash, so it is appended without one to avoid a
			// doubled separator.
			if (strInstallDir.EndsWith("\\"))
			{
				strExeFile = String.Format("{0}{1}", strInstallDir, SynergyFileName);
			}
			else
			{
				strExeFile = String.Format("{0}\\{1}", strInstallDir, SynergyFileName);
			}

			// A folder counts as the install location only if the executable is there. Otherwise
			// the result is an empty string.
			if (!File.Exists(strExeFile))
			{
				strInstallDir = String.Empty;
			}

			return strInstallDir;
		}


		private FileInfo[] findActivationFiles()
		{
			FileInfo[] fiActivationFile = null;
			DirectoryInfo diRootFolder = new DirectoryInfo(IsolatedStorageDir);
			if (diRootFolder.Exists)
			{
				// The store's folders have generated names, so the file is found by name across
				// every subfolder. An empty result becomes null so callers test for one condition
				// only.
				fiActivationFile = diRootFolder.GetFiles(ActivationFileName, SearchOption.AllDirectories);
				if (fiActivationFile != null && fiActivationFile.Length <= 0)
				{
					fiActivationFile = null;
				}
			}
			return fiActivationFile;
		}


		/// <summary>
		/// Strips one trailing backslash so later "{0}\\{1}" joins don't double it. For example,
		/// "C:\\A\\" becomes "C:\\A", while "C:\\A\\\\" becomes "C:\\A\\". Null becomes an empty
		/// string.
		/// </summary>
		private String fixPath(String value)
		{
			String strNewValue = String.Empty;
			if (value != null)
			{
				if (value.EndsWith("\\"))
				{
					strNewValue = value.Substring(0, value.Length-1);
				}
				else
				{
					strNewValue = value;
				}
			}
			return strNewValue;
		}


		public IsolatedStorageFile getIsolatedStorage()
		{
			IsolatedStorageScope isScope = IsolatedStorageScope.Assembly | IsolatedStorageScope.Machine;
			IsolatedStorageFile isStore = null;

			// Returns null when the DLL is absent or cannot be loaded, and callers then skip the
			// activation file step.
			String strFrameworkFile = String.Format("{0}\\QlmLicenseLib.dll", SynergyInstallDir);
			if (File.Exists(strFrameworkFile))
			{
				Assembly dllFramework = null;
				try
				{
					// A reflection-only load reads the assembly's metadata and evidence without
					// running any of its code.
					dllFramework = Assembly.ReflectionOnlyLoadFrom(strFrameworkFile);
				}
				catch (Exception)
				{
					dllFramework = null;
				}

				if (dllFramework != null)
				{
					// The store is opened with the licence library's evidence, so it resolves to
					// that assembly's machine-wide store rather than to this tool's own store. The
					// product reads its activation file from that store.
					isStore = IsolatedStorageFile.GetStore(isScope, null, null, dllFramework.Evidence, null);
				}
			}
			return isStore;
		}


		public Version getSynergyVersion()
		{
			String strFrameworkFile = String.Format("{0}\\SynergyFramework.dll", SynergyInstallDir);
			Assembly dllFramework = null;
			Version synergyVersion = new Version(0,0,0,0);

			try
			{
				dllFramework = Assembly.ReflectionOnlyLoadFrom(strFrameworkFile);
			}
			catch (Exception)
			{
				dllFramework = null;
			}

			if (dllFramework != null)
			{
				AssemblyName assemblyName = dllFramework.GetName();
				if (assemblyName != null)
				{
					synergyVersion = assemblyName.Version;
				}
			}

			return synergyVersion;
		}
			

		public void Backup(String strDestFolder)
		{
			lfLogFile.WriteLine(1, String.Format("Backing up activation files to:  {0}", strDestFolder));

			lfLogFile.WriteLine(3, "Backing up activation file...");
			// Null means no activation file was found under the isolated storage folder.
			FileInfo[] fiActivationFile = findActivationFiles();
			if (fiActivationFile != null)
			{
				String strCopyFileName = String.Format("{0}\\{1}", strDestFolder, fiActivationFile[0].Name);
				CopyFile(fiActivationFile[0].FullName, strCopyFileName);
				if (fiActivationFile.Length > 1)
				{
					lfLogFile.WriteLine("Warning!  More than one activation file found!  Additional activation files will be copied and renamed to avoid name conflicts.");
					for (Int32 i=1; i<fiActivationFile.Length; i++)
					{
						// Every match has the same name, so extra copies get ".1", ".2" and so on
						// as suffixes. Restore reads only the unsuffixed file, so only the first
						// match goes back.
						strCopyFileName = String.Format("{0}\\{1}.{2}", strDestFolder, fiActivationFile[0].Name, i);
						CopyFile(fiActivationFile[i].FullName, strCopyFileName);
					}
				}
			}
			else
			{
				lfLogFile.WriteLine(String.Format("Could not find activation file:  {0}", ActivationFileName));
			}

			lfLogFile.WriteLine(1, "Backing up data files...");
			BackupDataFile(strDestFolder, IniFileName);
			BackupDataFile(strDestFolder, MetricsFileName);
			BackupDataFile(strDestFolder, ResponseFileName);

			lfLogFile.WriteLine(1, "Backing up license file...");
			String strSourceFile = String.Format("{0}\\licenses\\{1}", SynergyRootDataDir, LicenseFileName);
			if (File.Exists(strSourceFile))
			{
				CopyFile(strSourceFile, String.Format("{0}\\{1}", strDestFolder, LicenseFileName));
			}
			else
			{
				lfLogFile.WriteLine(String.Format("Could not find license file:  {0}", strSourceFile));
			}
		}

		private void BackupDataFile(String strDestFolder, String strFileName)
		{
			String strDestFile = String.Format("{0}\\{1}", strDestFolder, strFileName);

			// The data folder is preferred and the install folder is the fallback. This matches
			// both layouts without a version check.
			String strSourceFile = String.Format("{0}\\data\\{1}", SynergyRootDataDir, strFileName);
			if (!File.Exists(strSourceFile))
			{
				strSourceFile = String.Format("{0}\\{1}", SynergyInstallDir, strFileName);
			}

			if (File.Exists(strSourceFile))
			{
				CopyFile(strSourceFile, strDestFile);
			}
			else
			{
				lfLogFile.WriteLine(String.Format("Could not find data file:  {0}", strFileName));
			}
		}

		public void Restore(String strSourceFolder)
		{
			lfLogFile.WriteLine(1, String.Format("Restoring activation files from:  {0}", strSourceFolder));

			Version synergyVersion = getSynergyVersion();
            lfLogFile.WriteLine(String.Format("Synergy Version:  {0}", synergyVersion.ToString()));

			lfLogFile.WriteLine(3, "Restoring activation file...");
			IsolatedStorageFile isDestFolder = getIsolatedStorage();
			if (isDestFolder == null)
			{
				lfLogFile.WriteLine("Warning!  Unable to determine IsolatedStorage folder!  Activation file NOT restored!!");
			}
			else
			{
				String strActivationFile = String.Format("{0}\\{1}", strSourceFolder, ActivationFileName);
				if (!File.Exists(strActivationFile))
				{
					lfLogFile.WriteLine(String.Format("Activation file not found:  {0}", ActivationFileName));
				}
				else
				{
					CopyFileToIsolatedStorage(strActivationFile, isDestFolder, ActivationFileName);
				}
			}

			lfLogFile.WriteLine(1, "Restoring data files...");
			String strDestFolder = null;
			Version minDataFolderVersion = new Version(2,5,9,0);
			if (synergyVersion.CompareTo(minDataFolderVersion) >= 0)
			{
                strDestFolder = String.Format("{0}\\data", strSynergyRootDataDir);
			}
			else
			{
				strDestFolder = SynergyInstallDir;
			}

			RestoreDataFile(strSourceFolder, strDestFolder, IniFileName);
			RestoreDataFile(strSourceFolder, strDestFolder, MetricsFileName);
			RestoreDataFile(strSourceFolder, strDestFolder, ResponseFileName);

			lfLogFile.WriteLine(1, "Restoring license file...");
			String strSourceFile = String.Format("{0}\\{1}", strSourceFolder, LicenseFileName);
			if (File.Exists(strSourceFile))
			{
				String strDestFile = String.Format("{0}\\licenses\\{1}", SynergyRootDataDir, LicenseFileName);
				CopyFile(strSourceFile, strDestFile);
			}
			else
			{
				lfLogFile.WriteLine(String.Format("Could not find license file:  {0}", strSourceFile));
			}
		}

		private void RestoreDataFile(String strSourceFolder, String strDestFolder, String strFile)
		{
			String strSourceFile = String.Format("{0}\\{1}", strSourceFolder, strFile);

			if (!File.Exists(strSourceFile))
			{
				lfLogFile.WriteLine(String.Format("Could not find data file:  {0}", strSourceFile));
				return;
			}

			String strDestFile = String.Format("{0}\\{1}", strDestFolder, strFile);
			CopyFile(strSourceFile, strDestFile);
		}

		public void Delete()
		{
			lfLogFile.WriteLine(1, "Deleting all activation files!");
			Version synergyVersion = getSynergyVersion();
            lfLogFile.WriteLine(String.Format("Synergy Version:  {0}", synergyVersion.ToString()));

			lfLogFile.WriteLine(3, "Deleting activation file...");
			IsolatedStorageFile isDestFolder = getIsolatedStorage();
			if (isDestFolder == null)
			{
				lfLogFile.WriteLine("Warning!  Unable to determine IsolatedStorage folder!  Activation file NOT deleted!!");
			}
			else
			{
				try
				{
					// A missing file also throws here and is logged as a failure to delete.
					isDestFolder.DeleteFile(ActivationFileName);
					lfLogFile.WriteLine(String.Format("Deleted activation file from IsolatedStorage: {0}", ActivationFileName));
				}
				catch (Exception)
				{
					lfLogFile.WriteLine(String.Format("Unable to delete activation file: {0}", ActivationFileName));
				}
			}

			lfLogFile.WriteLine(1, "Deleting data files...");
			String strDestFolder = String.Format("{0}\\data", strSynergyRootDataDir);
			DeleteDataFile(strDestFolder, IniFileName);
			DeleteDataFile(strDestFolder, MetricsFileName);
			DeleteDataFile(strDestFolder, ResponseFileName);
			// The version is not checked here, so both possible locations are cleared. A file
			// missing from either one is only logged.
			DeleteDataFile(SynergyInstallDir, IniFileName);
			DeleteDataFile(SynergyInstallDir, MetricsFileName);
			DeleteDataFile(SynergyInstallDir, ResponseFileName);

			lfLogFile.WriteLine(1, "Deleting license file...");
			String strDestFile = String.Format("{0}\\licenses\\{1}", strSynergyRootDataDir, LicenseFileName);
			if (File.Exists(strDestFile))
			{
				try
				{
					File.Delete(strDestFile);
					lfLogFile.WriteLine(String.Format("Deleted license file:  {0}", strDestFile));
				}
				catch (Exception)
				{
					lfLogFile.WriteLine(String.Format("Unable to delete license file:  {0}", strDestFile));
				}
			}
			else
			{
				lfLogFile.WriteLine(String.Format("Could not find license file:  {0}", strDestFile));
			}
		}

		private void DeleteDataFile(String strFolder, String strFile)
		{
			String strDestFile = String.Format("{0}\\{1}", strFolder, strFile);
			if (File.Exists(strDestFile))
			{
				try 
				{ 
					File.Delete(strDestFile); 
					lfLogFile.WriteLine(String.Format("Deleted data file:  {0}", strDestFile));
				}
				catch (Exception)
				{
					lfLogFile.WriteLine(String.Format("Unable to delete data file:  {0}", strDestFile));
				}
			}
			else
			{
				lfLogFile.WriteLine(String.Format("Could not find data file:  {0}", strDestFile));
			}
		}
	}
}
