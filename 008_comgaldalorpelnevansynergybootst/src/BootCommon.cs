/*
 * Answers start-up questions about the current process: whether the user holds the Administrator
 * role, whether development mode is on, and how to launch another program with elevation.
 * Development mode starts from comparing the version read through AssemblyUtil with a fixed
 * development version, and command-line flags then override it. runAsAdmin asks for elevation only
 * when haveAdminRights says the process lacks it, and reports a failed start as false rather than
 * throwing. A single shared instance is reached through Instance.
 */
using System;
using System.Diagnostics;
using System.Security.Principal;
using System.Windows.Forms;

namespace com.galdalor.pelnevan.synergy.bootstrap
{
	/// <summary>
	/// Summary description for Common.
	/// </summary>
	public class BootCommon
	{
		#region PRIVATE CONSTANTS
		private const string	strDevelopmentVersion	= "2.0.0.5";
		#endregion

		#region INSTANCE VARIABLES
		/// <summary>
		/// Parsed once when the class is first used; getDevelopmentMode compares the read version
		/// against it for exact equality.
		/// </summary>
		private static Version	vDevelopmentVersion	= new Version( strDevelopmentVersion );
		#endregion

		#region SINGLETON IMPLEMENTATION
		private static BootCommon		bcInstance	= null;
		private static readonly object  objLock = new object();

		public static BootCommon Instance
		{
			get
			{
				lock( objLock )
				{
					if ( bcInstance == null )
					{
						bcInstance		= new BootCommon();
					}
				}
				return bcInstance;
			}
		}
		#endregion

		public bool haveAdminRights()
		{
			bool bAdmin = false;

			// See if we are an administrator to the machine
			WindowsIdentity wiUser = WindowsIdentity.GetCurrent();
			if ( wiUser != null )
			{
				// With User Account Control, IsInRole is true only in an elevated process, so an
				// administrator running unelevated gets false here.
				WindowsPrincipal wpPrincipal = new WindowsPrincipal( wiUser );
				if ( wpPrincipal != null )
					bAdmin = wpPrincipal.IsInRole( WindowsBuiltInRole.Administrator );
			}
			return bAdmin;
		}

		public bool getDevelopmentMode()
		{
			bool bDevMode = false;

			// Check the assembly version of Synergy to determine
			//	default state of development mode...
			Version asmVersion	= AssemblyUtil.Instance.getSynergyVersion();
			if ( asmVersion.CompareTo( vDevelopmentVersion ) == 0 )
				bDevMode = true;

			// Check command line arguments to override state
			string [] strArgs = Environment.GetCommandLineArgs();
			// Flags are matched case-insensitively and the last one wins, so arguments "-dev
			// -NODEV" end with development mode off.
			foreach( string curArg in strArgs )
			{
				string curArgLower = curArg.ToLower();
				if ( curArgLower.CompareTo( "-dev" ) == 0 )
					bDevMode = true;
				else if ( curArgLower.CompareTo( "-nodev" ) == 0 )
					bDevMode = false;
			}
			return bDevMode;
		}

		public bool runAsAdmin( string strFileName )
		{
			// No arguments and a negative wait, so the call returns as soon as the process has
			// started.
			return runAsAdmin( strFileName, null, -1 );
		}

		public bool runAsAdmin( string strFileName, string strArgs, int nWaitToComplete )
		{
			bool bFinished = false;
			try
			{
				Process p = new Process();
				p.StartInfo.FileName	= strFileName;
				if ( this.haveAdminRights( ) == false )
					p.StartInfo.Verb	= "runas";
				if ( strArgs != null )
					p.StartInfo.Arguments	= strArgs;
				p.Start();
				// WaitForExit with a timeout returns after that many milliseconds even if the
				// program is still running, and the result is true either way.
				if ( nWaitToComplete > 0 )
					p.WaitForExit( nWaitToComplete );
				bFinished				= true;
			}
			catch( Exception )
			{
			}
			// False only means the start failed, for example when the user declines the elevation
			// prompt or the file is missing.
			return bFinished;
		}
	}
}
