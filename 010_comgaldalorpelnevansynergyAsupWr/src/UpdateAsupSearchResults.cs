/*
 * Turns one set of system details from a search into a FoundSystem row tagged with the query. A
 * row that the table rejects with ConstraintException is skipped and the method returns normally,
 * so one bad or repeated hit does not stop the search loop.
 */
using System.Collections.Generic;
using System.Data;

namespace com.galdalor.pelnevan.synergy.AsupWrangler
{
    static public class UpdateAsupSearchResults
    {
        public static void GivenFilerDetails(AsupSearchResults results, string query, Dictionary<string, string> filerDetails)
        {
            var foundsystemtable = results.FoundSystem;
            var row              = foundsystemtable.NewFoundSystemRow();
            row.QueryString = query;
            FillFoundSystemRowFromFilerDetails(row, filerDetails);
            try {
                foundsystemtable.Rows.Add(row);
            } catch (ConstraintException) {
                // ignore
            }

            return;
        }

        /// <summary>
        /// Every key must be present; a missing one throws KeyNotFoundException before the row is
        /// added.
        /// </summary>
        static private void FillFoundSystemRowFromFilerDetails(AsupSearchResults.FoundSystemRow row, Dictionary<string, string> filer)
        {
            row.HostName        = filer["HostName"];
            row.SerialNumber    = filer["SerialNumber"];
            row.Domain          = filer["Domain"];
            row.SYSTEM_ID       = filer["SYSTEM_ID"];
            row.SYS_ID          = filer["SYS_ID"];
            row.TopDomain       = filer["TopDomain"];
        }
    }
}
