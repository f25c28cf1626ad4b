/*
 * Extension methods that cut a report's result set down to that report and its partner.
 * MakeIsolatedCopy copies the whole data set and finds the same report in the copy by
 * AsupIdentifier. In the copy it then deletes sections without contents, all other reports, and
 * all systems other than the report's own and its partner's, so the original results stay as they
 * were.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Linq;

namespace com.galdalor.pelnevan.synergy.AsupWrangler
{
    public static class ThinsOutAsupSearchResults
    {
        public static void RemoveEmptyAsupSections(this AsupSearchResults.FoundAsupRow asup)
        {
            // Each method works on the data set holding the given row; the as cast yields null if
            // that set is of another type.
            AsupSearchResults results = asup.Table.DataSet as AsupSearchResults;
            // Rows are copied to an array first, so deleting them does not disturb the
            // enumeration.
            AsupSearchResults.AsupSectionRow[] sections = results.AsupSection.Rows.Cast<AsupSearchResults.AsupSectionRow>().ToArray();
            foreach (AsupSearchResults.AsupSectionRow section in sections) {
                // This checks every section in the set, not only this report's sections.
                if (section.IsContentsNull()) {
                    section.Delete();
                }
            }
        }

        public static void RemoveForeignAsups(this AsupSearchResults.FoundAsupRow asup)
        {
            AsupSearchResults results = asup.Table.DataSet as AsupSearchResults;
            IEnumerable<AsupSearchResults.FoundAsupRow> discard = results.FoundAsup.Rows.Cast<AsupSearchResults.FoundAsupRow>()
                .Where(a => ! a.AsupIdentifier.Equals(asup.AsupIdentifier));
            // With a partner set, its report is kept too; for reports A, B and partner C with A
            // given, only B is deleted.
            if (asup.PartnerAsup != null) {
                discard = discard.Where(a => ! a.AsupIdentifier.Equals(asup.PartnerAsup.AsupIdentifier));
            }
            foreach (AsupSearchResults.FoundAsupRow theasup in discard.ToArray()) {
                theasup.Delete();
            }
        }

        public static void RemoveForeignSystems(this AsupSearchResults.FoundAsupRow asup)
        {
            AsupSearchResults results = asup.Table.DataSet as AsupSearchResults;
            IEnumerable<AsupSearchResults.FoundSystemRow> discard = results.FoundSystem.Rows.Cast<AsupSearchResults.FoundSystemRow>()
                .Where(f => ! f.SYS_ID.Equals(asup.FoundSystemRow.SYS_ID));
            if (asup.PartnerAsup != null) {
                discard = discard.Where(f => ! f.SYS_ID.Equals(asup.PartnerAsup.FoundSystemRow.SYS_ID));
            }
            foreach (AsupSearchResults.FoundSystemRow thesystem in discard.ToArray()) {
                thesystem.Delete();
            }
        }

        public static AsupSearchResults.FoundAsupRow MakeIsolatedCopy(AsupSearchResults.FoundAsupRow asup)
        {
            AsupSearchResults.FoundAsupRow asupCopy = asup.MakeSafeCopy();
            RemoveEmptyAsupSections(asupCopy);
            RemoveForeignAsups(asupCopy);
            RemoveForeignSystems(asupCopy);
            return asupCopy;
        }

        /// <summary>
        /// Single throws if no row, or more than one row, in the copy has this AsupIdentifier.
        /// </summary>
        static AsupSearchResults.FoundAsupRow MakeSafeCopy(this AsupSearchResults.FoundAsupRow asup)
        {
            AsupSearchResults results = asup.Table.DataSet.Copy() as AsupSearchResults;
            AsupSearchResults.FoundAsupRow asupCopy
                = results.FoundAsup.Cast<AsupSearchResults.FoundAsupRow>()
                    .Single(a => a.AsupIdentifier.Equals(asup.AsupIdentifier));
            return asupCopy;
        }
    }
}
