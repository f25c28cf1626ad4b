/*
 * Collects parse messages and builds the exceptions thrown when a bundle is refused or fails. Each
 * message and exception is tagged with the bundle being parsed, read from the owning parser, so
 * the messenger is only meaningful once that parser has a current bundle.
 */
using System.Collections.Generic;
using System.Data;
using System.Linq;

namespace Synergy.AsupParsing
{
	public class AsupParsingMessage
	{
		public enum WarningLevel { Info, Warning, Error, Refusal, Crash };
		
		public string AsupID { get; set; }
		
		/// <summary>Text of the message to display.</summary>
		public string Message { get; set; }
		
		/// <summary>Level of the warning.</summary>
		public WarningLevel Level { get; set; }
		
		public AsupParsingMessage ()
		{
		}	
	}
	
	public class AsupParsingMessenger
	{
		AsupParser parser;
		
		public AsupParsingMessenger(AsupParser parser)
		{
			this.parser = parser;
			messages = new List<AsupParsingMessage>();
		}
		
		List<AsupParsingMessage> messages;
		public IEnumerable<AsupParsingMessage> Messages { get { return messages.AsEnumerable(); }}
		
		public void AddWarning(string fmt, params object[] args)
		{
			AddMessage(AsupParsingMessage.WarningLevel.Warning, fmt, args);
		}
		
		/// <summary>
		/// Requires parser.CurrentAsup to be set, because the identifier is read from it; fmt and
		/// args go through string.Format, so ("{0} disks", 3) gives "3 disks".
		/// </summary>
		public void AddMessage(AsupParsingMessage.WarningLevel level, string fmt, params object[] args)
		{
			var m = new AsupParsingMessage
			{
				AsupID = parser.CurrentAsup.AsupIdentifier,
				Message = string.Format(fmt, args),
				Level = level
			};
			messages.Add(m);
		}
		
		/// <summary>
		/// Returns rather than throws, so callers write throw Messenger.MakeRefusalException(...);
		/// ShortMessage keeps the bare reason while Message reads "Parsing refused for bundle1:
		/// reason".
		/// </summary>
		public ParsingRefusalException MakeRefusalException(string message)
		{
			string longMessage = string.Format("Parsing refused for {0}: {1}", IdentifyAsup(), message);
			return new ParsingRefusalException(longMessage)
			{
				ShortMessage = message
			};
			
		}
		
		public ParsingRefusalException MakeRefusalException(string format, params object[] args)
		{
			return MakeRefusalException(string.Format(format, args));
		}
		
		
		public ParsingFailureException MakeFailureException(string message)
		{
			string longMessage = string.Format("Parsing failed for {0}: {1}", IdentifyAsup(), message);
			return new ParsingFailureException(longMessage)
			{
				ShortMessage = message
			};
			
		}
		
		public ParsingFailureException MakeFailureException(string format, params object[] args)
		{
			return MakeFailureException(string.Format(format, args));
		}
		
		/// <summary>
		/// Uses the richest identification available: controller details once asup_info has found
		/// the sending controller, otherwise the bundle identifier, otherwise a fixed placeholder.
		/// </summary>
		string IdentifyAsup()
		{
			if (parser.SendingController != null) {
				return IdentifyAsupWithControllerInformation();
			}
			else if (parser.CurrentAsup != null) {
				return parser.CurrentAsup.AsupIdentifier;
			}
			else {
				return "(no identification possible)";
			}
		}
		
		string IdentifyAsupWithControllerInformation()
		{
			var sc = parser.SendingController.StorageSystemRow;
			return string.Format("{0} ({1} running {2})", parser.CurrentAsup.AsupIdentifier, sc.ImportedModel, sc.ImportedOperatingSystemVersion);
		}
	}
}
