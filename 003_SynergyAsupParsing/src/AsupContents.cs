/*
 * Carries one bundle into the parser: an identifier plus a map from section name to that section's
 * raw text.
 */
using System.Collections.Generic;

namespace Synergy.AsupParsing
{
	/// <summary>Holds the contents of parts of an ASUP.</summary>
	public class AsupContents
	{
		/// <summary>
		/// The section map starts empty for callers to fill, and the parser later ignores entries
		/// whose text is null or empty.
		/// </summary>
		public AsupContents (string asupIdentifier)
		{
			AsupIdentifier = asupIdentifier;
			SectionContents = new Dictionary<string, string> ();
		}
		
		/// <summary>Identifier (eg, file name)identifying the ASUP these contents came from.</summary>
		public string AsupIdentifier { get; set; }
		
		/// <summary>Dictionary of section to its textual contents from an ASUP.</summary>
		public Dictionary<string, string> SectionContents { get; private set; }
	}
}
