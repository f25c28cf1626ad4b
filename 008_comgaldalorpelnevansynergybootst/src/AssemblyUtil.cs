using System;
using System.IO.IsolatedStorage;
using System.Security.Policy;
using System.Threading;
using System.Reflection;
using System.Runtime.InteropServices;

namespace com.galdalor.pelnevan.synergy.bootstrap
{
	/// <summary>
	/// Summary description for AssemblyUtil.
	/// </summary>
	public class AssemblyUtil
	{
		#region Singleton Pattern
		private static AssemblyUtil auInstance = null;
		private static readonly object objLock = new object();

		/// <summary>
		/// Builds the single instance on first access; the lock stops two threads from both seeing
		/// null and each creating one.
		/// </summary>
		public static AssemblyUtil Instance
		{
			get
			{
				lock( objLock )
				{
					if ( auInstance == null )
						auInstance	= new AssemblyUtil();
				}
				return auInstance;
			}
		}

		private AssemblyUtil( )
		{
		}
		#endregion

		public string getApplicationDirectory()
		{
			Assembly entryAssembly	= Assembly.GetEntryAssembly();
			string exeName			= entryAssembly.Location.ToString();
			// Cuts at the last backslash or slash, so C:\Apps\tool.exe becomes C:\Apps and
			// /opt/app/tool.exe becomes /opt/app; a path with neither, or with one only at index 0,
			// comes back unchanged with the file name still on it.
			int nPos				= exeName.LastIndexOfAny(new char[] { '\\', '/' });
			if ( nPos > 0 )
				exeName				= exeName.Substring( 0, nPos );
			return exeName;
		}

		public string getAssemblyGUID( Assembly assem )
		{
			string strID = string.Empty;
			if ( assem != null )
			{
				// Only the first GuidAttribute is read, and an assembly without one yields an
				// empty string rather than null.
				object [] objInfo = assem.GetCustomAttributes(typeof(GuidAttribute), false);
				if ( (objInfo != null) && (objInfo.Length > 0) )
				{
					GuidAttribute gaAssemGUID	= (GuidAttribute)objInfo[0];
					strID						= gaAssemGUID.Value;
				}
			}
			return strID;
		}

		public Version getAssemblyVersion( Assembly assem )
		{
			AssemblyName assemblyName = assem.GetName();
			return getAssemblyVersion( assemblyName );
		}

		public Version getAssemblyVersion( string strAssemblyName )
		{
			Version assemblyVersion		= null;
			try
			{
				AssemblyName assemblyName = AssemblyName.GetAssemblyName( strAssemblyName );
				assemblyVersion		= getAssemblyVersion( assemblyName );
			}
			catch( Exception )
			{
				assemblyVersion	= new Version( 0, 0, 0, 0 );
			}
			return assemblyVersion;
		}

		/// <summary>
		/// Returns null only for a null name; the string overload never passes null, but the
		/// Assembly overload passes whatever GetName returns.
		/// </summary>
		private Version getAssemblyVersion( AssemblyName assName )
		{
			Version assemblyVersion		= null;
			if ( assName != null )
				assemblyVersion		= assName.Version;
			return assemblyVersion;
		}

		public string getAssemblyCompany( Assembly assem )
		{
			string strCompany = string.Empty;
			if ( assem != null )
			{
				object [] objInfo = assem.GetCustomAttributes( typeof(AssemblyCompanyAttribute), false );
				if ( objInfo.Length > 0 )
					strCompany		= ((AssemblyCompanyAttribute)objInfo[0]).Company;
			}
			return strCompany;
		}

		public Version getSynergyVersion()
		{
			string strPathName	= String.Format( "{0}\\{1}", getApplicationDirectory(), "GaldaLor Synergy.exe" );
			Version synergyVersionFromExe	= getAssemblyVersion( strPathName );
			return synergyVersionFromExe;
		}

		public Version getSynergyFrameworkVersion()
		{
			string strPathName	= String.Format( "{0}\\{1}", getApplicationDirectory(), "SynergyFramework.dll" );
			Version synergyVersionFromExe	= getAssemblyVersion( strPathName );
			return synergyVersionFromExe;
		}

		public bool isAssemblyLoaded( string strPathName )
		{
			bool bIsLoaded = false;
			AppDomain ad = Thread.GetDomain();
			if ( ad != null )
			{
				foreach( Assembly assemb in ad.GetAssemblies() )
				{
					// Full paths are compared with a case-sensitive, culture-aware CompareTo, so
					// the same file reached through a different casing or form of path does not
					// count as loaded.
					if ( assemb.Location.CompareTo( strPathName ) == 0 )
					{
						bIsLoaded = true;
						break;
					}
				}
			}
			return bIsLoaded;
		}

		public bool isFrameworkLoaded()
		{
			string strPathName = String.Format("{0}\\SynergyFramework.dll", getApplicationDirectory());
			bool bIsFrameworkLoaded = isAssemblyLoaded( strPathName );
			return bIsFrameworkLoaded;
		}

		public IsolatedStorageFile getAssemblyIsolatedStorage( Assembly assem )
		{
			// The store is chosen by machine and assembly evidence, so every user on the machine
			// running this assembly shares the same store.
			IsolatedStorageScope scope	= IsolatedStorageScope.Assembly | IsolatedStorageScope.Machine;
			IsolatedStorageFile isFile	= IsolatedStorageFile.GetStore( scope, (Evidence)null, (Type)null, assem.Evidence, (Type)null );
			return isFile;
		}
	}
}
