/*
 * Provides two static patterns, one matching a comma and one an equals sign, for splitting text
 * into items and each item into key and value.
 */
using System.Text.RegularExpressions;

namespace Synergy.AsupParsing.Expressions
{
	public class CommaDelimitedString
	{
		public CommaDelimitedString()
		{
		}

		public static readonly Regex SplitStringToDictionaryItems = new Regex(@",", RegexOptions.IgnorePatternWhitespace);
		public static readonly Regex SplitStringToKeyValuePair = new Regex(@"=", RegexOptions.IgnorePatternWhitespace);
	}
}
