/*
 * Holds the line patterns for the environment section: channel and adapter block titles, shelf
 * number and serial lines, module types, shelf-to-bay mapping lines and drive lines. Patterns
 * built with IgnorePatternWhitespace ignore literal spaces and treat '#' as a comment start, so
 * real whitespace is written as \s. For "Environment for adapter v2: (full disclosure)",
 * ChannelBlockStartLine gives channel_or_adapter "adapter" and channel_identifier "v2", stopping
 * at the colon.
 */
using System;
using System.Text.RegularExpressions;

namespace Synergy.AsupParsing.Expressions
{
	/// <summary>
	/// ShelfNumberLine needs leading whitespace, so "  Shelf: 1" matches but an unindented "Shelf:
	/// 1" does not. In NewShelfBlockHeader, \s+ can span a line break, so "Channel: 5b" followed by
	/// "Shelf: 15 ..." gives channel 5b and shelf 15.
	/// </summary>
	public static class EnvironmentSection
	{
		/// <summary>
		/// The adapter form is tried first, so "5b" or "v2" fills adapter_channel; a value with a
		/// colon and a port number, such as "sw1:3", fills switch_channel instead.
		/// </summary>
		public static readonly Regex ChannelIdentifier = new Regex(@"(?<channel>
                  (?<adapter_channel>v?[0-9]+[a-z]?)
                 |(?<switch_channel>.+:[0-9]+)
              )", RegexOptions.IgnorePatternWhitespace);
		
        /// <summary>
        /// New for DataONTAP 7.3.X: a block will start with a title line containing ChannelIdentifier.
        /// </summary>
        /// <example>
        /// Environment for adapter v2: (full disclosure)
        /// </example>
        public static readonly Regex ChannelBlockStartLine = new Regex(@"Environment\s+for\s+
              (?<channel_or_adapter>channel|adapter)
              \s+
              (?<channel_identifier>[^:]+)", RegexOptions.IgnorePatternWhitespace);

        /// <summary>
        /// New for DataONTAP 7.3.X
        /// </summary>
        /// <example>
        /// Channel: 5b
        /// Shelf: 1
        /// </example>
        public static readonly Regex ShelfChannelLine = new Regex(@"Channel:\s+(?<channel_identifier>[^:]+)\s*$", RegexOptions.IgnorePatternWhitespace);

        /// <summary>
        /// New for DataONTAP 7.3.X
        /// </summary>
        /// <example>
        /// Channel: 5b
        /// Shelf: 1
        /// </example>
        public static readonly Regex ShelfNumberLine = new Regex(@"^\s+Shelf:\s+(?<shelfNumber>[0-9]+)\s*$");

		/// <summary>Match strings indicating the type of shelf module a shelf might have.</summary>
		/// <example>
		/// Module type: ESAS; Loop state: ONLINE;
		/// </example>
		public static readonly Regex ModuleTypeLine = new Regex(@"Module\stype:\s+(?<module_type>[^;]+)");

		/// <summary>
		/// Captures everything after "product identification=" to the end of the line as
		/// shelf_type.
		/// </summary>
		public static readonly Regex ProductIdentificationLine = new Regex(@"\s*product identification=(?<shelf_type>.+)");
		/// <summary>
		/// Takes only the first token without whitespace after "Product Serial Number: ", and
		/// exactly one space must follow the colon.
		/// </summary>
		public static readonly Regex ProductSerialNumberLine = new Regex(@"\s*Product Serial Number: (?<shelf_serial>\S+)");
        
		/// <summary>Matches a line in an ENVIRONMENT section indicating the shelf mapping,
		/// which is basically a list of ranges of numeric drive bay IDs ("addresses"),
		/// preceded in parenthesis by one of two letters representing either bay numbers ("a")
		/// or ranges of bay numbers ("A").</summary>
		/// <example>
		///./vol0 (disk_shelf_status): Shelf mapping (ESH4) for channel v0:
        /// Shelf 1: 16-23
        /// Shelf 3: 30-36,38
        /// Shelf 4: 47-54
        /// Shelf 5: 60-67
        /// Shelf 2: a2
        /// Shelf 0: a0
        /// </example>
		public static readonly Regex ShelfMappingStartLine = new Regex(@"\s*Shelf\smapping
              \s\([^)]+\)\s+ # stuff in brackets
              for\s+channel\s+
              (?<channel>\S+):", RegexOptions.IgnorePatternWhitespace);
              
		/// <summary>
		/// For "Shelf 3: 30-36,38" this gives shelf_number 3 and addresses "30-36,38", and "Shelf
		/// 2: a2" gives addresses "a2". ListOfNumbers then takes the leading comma-separated run of
		/// plain numbers, so its first match on "30-36,38" is just "30".
		/// </summary>
		public static readonly Regex ShelfMappingLine = new Regex(@"\s*
              Shelf\s+(?<shelf_number>[0-9]+):
              \s+
              (?<addresses>.*)", RegexOptions.IgnorePatternWhitespace);

		/// <summary>Comma-delimited list of integers.</summary>
		public static readonly Regex ListOfNumbers = new Regex(@"(?<list_of_numbers>(?:[0-9]+,\s*)*[0-9]+)");

        /// <summary>
        /// New for DataONTAP 7.3.X
        /// </summary>
        /// <example>
        /// Channel: 5b
        /// Shelf: 15 Shelf Serial Number: SHU0870C00670 Module type: ESAS; Loop state: ONLINE; Parent: lab-filer1:11, partner: lab-filer1:10.
        /// </example>
        public static readonly Regex NewShelfBlockHeader = new Regex(@"Channel:\s+
              (?<channel>\S+)\s+
              Shelf:\s+
              (?<shelf>\d+)\s+",RegexOptions.IgnorePatternWhitespace);

        /// <summary>
        /// New for DataONTAP 7.3.X
        /// </summary>
        public static readonly Regex ShelfSerialNumberInBlockHeader = new Regex(@"Shelf\sSerial\sNumber:\s+
              (?<serial>\S+)", RegexOptions.IgnorePatternWhitespace);

        /// <summary>
        /// New for DataONTAP 7.3.X
        /// </summary>
        public static readonly Regex ModuleTypeInBlockHeader = new Regex(@"Module\stype:\s+
             (?<module_type>[^;\s]+)",RegexOptions.IgnorePatternWhitespace);

        /// <summary>
        /// New for DataONTAP 7.3.X
        /// </summary>
        public static readonly Regex DriveLineInNewShelfBlock = new Regex(@"^\s*(?<device>\d+[a-z]?\.\d+)\s+");
	}
}
