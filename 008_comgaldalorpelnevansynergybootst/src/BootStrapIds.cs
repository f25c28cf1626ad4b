/*
 * Constants shared by the bootstrap code: an application identifier formed by appending a name to
 * a common dotted prefix, and integer codes for start, exit and unhandled-exception metrics.
 */
namespace com.galdalor.pelnevan.synergy.bootstrap
{
	/// <summary>
	/// Summary description for BootStrapIds.
	/// </summary>
	public class BootStrapIds
	{
		#region IDS
		public const string ID_PELNEVAN_PREFIX				= "com.galdalor.pelnevan.synergy.";
		public const string ID_SYNERGY_APP				= ID_PELNEVAN_PREFIX + "SynergyApp";
		#endregion

		#region METRIC CODES
		public const int ID_METRIC_CODE_NONE			= 0;
		public const int ID_METRIC_SYNERGY_START		= 1;
		public const int ID_METRIC_SYNERGY_EXIT			= 2;
		public const int ID_UNHANDLED_EXCEPTION			= 8;
		#endregion
	}
}
