/*
 * Asks the ASUP REST service for every ASUP summary recorded under one system ID. Each returned
 * asup element becomes a row in a new FoundAsup table, holding the system ID plus the date,
 * subject, identifier and two URLs taken from the element's attributes. An optional filter decides
 * which rows are kept. Rows that the table's constraints reject are skipped without error.
 */
using System;
using System.Data;
using System.Xml;

namespace com.galdalor.pelnevan.synergy.AsupWrangler
{
    public class FindsAsupsBelongingToSystemUsingRestApi : IFindAsupsBelongingToSystems
    {
        public FindsAsupsBelongingToSystemUsingRestApi()
        {
            RawApiRequestor = new MakesRawRequestsToTheAsupRestApi();
        }

        public IMakeRawRequestsToTheAsupRestApi RawApiRequestor
        {
            get;
            set;
        }

        public AsupSearchResults.FoundAsupDataTable FindAsupsByAsupSystemId(string sys_id)
        {
            // A null filter keeps every row.
            return FindAsupsByAsupSystemId(sys_id, null);
        }

        public AsupSearchResults.FoundAsupDataTable FindAsupsByAsupSystemId(string sys_id, Func<AsupSearchResults.FoundAsupRow,bool> filter)
        {
            // The system ID is formatted into the path; for example, sys_id "123" requests
            // asup/summary/all/sysID/123.
            string restData = RawApiRequestor.GetRawResponse("asup/summary/all/sysID/{0}", sys_id);
            var restXml = new XmlDocument();
            restXml.LoadXml(restData);
            // The response must have a root asups element, and each asup child becomes one row.
            var searchResult = restXml.SelectSingleNode("asups");

            var foundAsups = new AsupSearchResults.FoundAsupDataTable();
            foreach (XmlNode matchingAsup in searchResult.SelectNodes("asup"))
            {
                // The row is created from the table so it has the table's columns, but it is not
                // in the table until Rows.Add.
                var newRow = foundAsups.NewFoundAsupRow();
                newRow.SYS_ID = sys_id;
                FillFoundAsupRowFromSearchResultAsupNode(newRow, matchingAsup);
                // The filter sees the row only after it is fully filled, so it can test any
                // column.
                if (filter == null || filter(newRow))
                {
                    try
                    {
                        foundAsups.Rows.Add(newRow);
                    }
                    catch (ConstraintException)
                    {
                        // ignore.  Happens only when a caller adds ASUPs to a table that
                        // already contains too many copies of them.
                    }
                }
            }
            return foundAsups;
        }

        private static AsupSearchResults.FoundAsupRow FillFoundAsupRowFromSearchResultAsupNode(AsupSearchResults.FoundAsupRow row, XmlNode asup)
        {
            // Each attribute is read without a presence check, so a missing attribute throws and
            // ends the whole search.
            row.Date = ParseAsupDate(asup.Attributes["ASUP_GEN_DATE"].Value);
            row.Subject = asup.Attributes["ASUP_SUBJECT"].Value;
            row.AsupIdentifier = asup.Attributes["ASUP_ID"].Value;
            row.AsupBrowseUrl = asup.Attributes["asupURL"].Value;
            row.AsupFetchUrl = asup.Attributes["asupBase"].Value;
            return row;
        }

        private static DateTime ParseAsupDate(string asupFormatDate)
        {
            DateTime result;
            // The date must be exactly year, month and day digits, and it is taken as local time.
            var couldParse = DateTime.TryParseExact(asupFormatDate, "yyyyMMdd", null, System.Globalization.DateTimeStyles.AssumeLocal, out result);
            if (!couldParse)
            {
                // An unparseable date does not abort the search; the row gets this fixed value
                // instead.
                return new DateTime(1900, 1, 1);
            }
            return result;
        }
    }
}
