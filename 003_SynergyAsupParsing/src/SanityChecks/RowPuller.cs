/*
 * Formats one column as prefix="value", such as serial="ABC"; a DBNull value prints as serial="".
 */
using System;
using System.Data;

namespace Synergy.AsupParsing.SanityChecks
{
	public static class RowPuller {
		public static string PullRow(string prefix, DataRow row, string column)
		{
			string value = String.Format("\"{0}\"", row[column]);
			return String.Format("{0}={1}", prefix, value);
		}
	}
}
