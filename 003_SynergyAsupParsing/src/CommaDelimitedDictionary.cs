/*
 * A dictionary read from and written back to "key=value,key=value" text.
 */
using System.Collections.Generic;
using System.Linq;
using Synergy.AsupParsing.Expressions;

namespace Synergy.AsupParsing
{
	public class CommaDelimitedDictionary : Dictionary<string, string>
	{
		public CommaDelimitedDictionary(string text)
		{
			// Null text parses as empty, and empty items are skipped.
			foreach (string item in CommaDelimitedString.SplitStringToDictionaryItems.Split(text ?? string.Empty)) {
				if (item.Length == 0) continue;
				string[] pair = CommaDelimitedString.SplitStringToKeyValuePair.Split(item, 2);
				// A later duplicate key overwrites the earlier one, and an item that splits into
				// one part gets an empty value.
				this[pair[0]] = pair.Length > 1 ? pair[1] : string.Empty;
			}
		}

		public override string ToString()
		{
			// Joins the pairs with commas, in the dictionary's enumeration order.
			return string.Join(",", this.Select(pair => pair.Key + "=" + pair.Value).ToArray());
		}
	}
}
