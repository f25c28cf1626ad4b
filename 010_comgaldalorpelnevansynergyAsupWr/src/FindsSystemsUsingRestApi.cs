/*
 * Searches the remote report service for storage systems and yields each match as a dictionary of
 * identifying attributes. Search picks one lookup type from an optional query prefix, or all three
 * if there is none. For each type it sends a progress message, asks RawApiRequestor for an XML
 * response, parses the filer elements and yields them lazily.
 */
using System;
using System.Collections.Generic;
using System.Xml;
using System.Xml.XPath;

namespace com.galdalor.pelnevan.synergy.AsupWrangler {
	public class FindsSystemsUsingRestApi : WantsToKnowWhetherToCancel, IFindSystems, IHaveASettableMessenger, IWantToKnowWhetherToCancel {

		public FindsSystemsUsingRestApi() {
			RawApiRequestor = new MakesRawRequestsToTheAsupRestApi();
		}

		public IMakeRawRequestsToTheAsupRestApi RawApiRequestor { get; set; }
		public Action<string> Messenger { get; set; }

		protected void SendMessage(string message) {
			if (Messenger != null) {
				Messenger(message);
			}
		}

		protected void SendMessage(string fmt, params object[] args) {
			SendMessage(String.Format(fmt, args));
		}

		protected IEnumerable<Dictionary<string, string>> PerformSpecificSystemSearch(string query, string searchType) {
			var response = MakeRawSearchForSystemsApiRequest(query, searchType);
			var doc = new XmlDocument();
			doc.LoadXml(response);
			// Expects a root element named filers; because this is an iterator, the request is
			// made only when the caller starts enumerating.
			var filers = doc.SelectSingleNode("filers");
			foreach (XmlNode filer in filers.SelectNodes("filer")) {
				yield return ConvertFilerResultNodeToDictionary(filer);
			}
		}

		static private Dictionary<string, string> ConvertFilerResultNodeToDictionary(XmlNode filer) {
			var result = new Dictionary<string, string>();
			// Each mapped attribute must be present on the filer element; a missing one makes the
			// indexer return null and the Value read throws.
			Action<string, string> req = (target, source) => { result[target] = filer.Attributes[source].Value; };
			req("HostName", "HOST_NAME");
			req("SerialNumber", "SERIAL_NUMBER");
			req("Domain", "DOMAIN");
			req("SYSTEM_ID", "SYSTEM_ID");
			req("SYS_ID", "SYS_ID");
			req("TopDomain", "TOP_DOMAIN");
			return result;
		}

		string MakeRawSearchForSystemsApiRequest(string query, string searchType) {
			return RawApiRequestor.GetRawResponse("{0}/{1}", searchType, query);
		}

		/// <summary>
		/// Example: "serial:ABC" searches only filerSerial for "ABC", while a bare "ABC" runs all
		/// three types in order; the prefixes are case-sensitive.
		/// </summary>
		public IEnumerable<Dictionary<string, string>> Search(string query) {
			string[] querytypes = new [] {"filerSerial", "filerName", "filerSystemID"}; 
			Action<string, string> cg = 
				delegate(string prefix, string matchingQueryType) { 
					if (query.StartsWith(prefix)) { 
						querytypes = new[] {matchingQueryType}; 
						query = query.Substring(prefix.Length); 
					} 
				}; 
            cg("system_id:", "filerSystemID"); 
            cg("name:", "filerName"); 
            cg("serial:", "filerSerial"); 
            foreach (var queryType in querytypes) { 
                // Cancellation is checked only between lookup types, not while one type's results
                // are being yielded.
                if (WeShouldCancel()) { break; } 
                SendMessage("Searching for {0} by {1}...", query, queryType); 
                foreach (var item in PerformSpecificSystemSearch(query, queryType)) {
                	yield return item;
                }
            }
		}
	}
}
