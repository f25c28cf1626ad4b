/*
 * Refuses bundles from unsupported systems by reading two asup_info keys. Check tests sys_version
 * before sys_model and throws the messenger's refusal exception at the first match, either a
 * version starting with "6." or a model starting with "V". Both keys must be present, because the
 * dictionary indexer throws on a missing key.
 */
using System;
using System.Collections.Generic;

namespace Synergy.AsupParsing
{
	/// <summary>
	/// Called by ParsesAsupInfo to test whether the ONTAP version and/or system model indicate 
	/// that the sending controller is a type for which ASUP parsing is not supported.
	/// </summary>
	public class RefusesParsingByOntapVersionAndSystemModel
	{
		AsupParsingMessenger messenger;
		Dictionary<string, string> asupInfo;
		
		public RefusesParsingByOntapVersionAndSystemModel (AsupParsingMessenger messenger, Dictionary<string, string>asupInfo)
		{
			this.messenger = messenger;
			this.asupInfo = asupInfo;
		}
		
		public void Check()
		{
			ExcludeOntap6();
			ExcludeVSeries();
		}
		
		void ExcludeOntap6()
		{
			if (asupInfo["sys_version"].StartsWith("6."))
			{
				throw messenger.MakeRefusalException("ONTAP 6.0 not supported");
			}
		}
		
		void ExcludeVSeries()
		{	
			if (asupInfo["sys_model"].StartsWith("V"))
			{
				throw messenger.MakeRefusalException("V series not yet supported");
			}
		}
	}
}
