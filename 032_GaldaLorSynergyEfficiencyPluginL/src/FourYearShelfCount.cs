/*
 * Yields one shelf series per vendor; each point is the sum of TotalCount over that vendor's shelf
 * summaries for one year.
 */
#region Using Directives

using System.Collections.Generic;
using System.Linq;
using GaldaLor.Synergy.EfficiencyPlugin.Reporting;
using GaldaLor.Synergy.EfficiencyPlugin.Logic.Reports.Specific;

#endregion

namespace GaldaLor.Synergy.EfficiencyPlugin.Logic
{
    /// <summary>
    /// Marked automatic so the presentation charts it. Unlike the drive series, vendors with no
    /// shelves stay in as all-zero series.
    /// </summary>
    [AutoTestAttribute]
    [AutomaticAttribute]
    public class FourYearShelfCount : AbstractFourYearSeriesFactory
    {
        public FourYearShelfCount()
            : base("Shelves by Year", "Shelves in use in each year")
        {
        }

        public override IEnumerable<SeriesDefinition> GetSeries(EfficiencyEngine engine)
        {
            return from vendor in engine.Vendors
                   select new SeriesDefinition
                   {
                       Name = vendor.Name,
                       Group = vendor.Name,
                       Labels = Labels,
                       Points = Years.Select(year => (from shelfInfo in engine.GetResultsForVendorForYear(vendor, year).SummarizeShelfInformation()
                                                      select (decimal)shelfInfo.TotalCount).Sum()),
                   };
        }
    }
}
