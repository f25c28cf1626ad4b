/*
 * Estimates the rack units each vendor needs each year. Each shelf counts as 3 RU and each storage
 * system takes the rack units recorded on its platform model row, each multiplied by the count the
 * year's results summarize. GetSeries builds one lazily evaluated series per vendor, with one
 * point per entry in Years.
 */
using System.Collections.Generic;
using System.Linq;

using re = GaldaLor.Synergy.EfficiencyPlugin.Reporting;
using db = com.galdalor.pelnevan.synergy.dbapi20.DataManagerBasics;

namespace GaldaLor.Synergy.EfficiencyPlugin.Logic.Reports.Specific
{
    [re.AutoTest, re.Automatic]
    public class FourYearRackSpaceRequirement : AbstractFourYearSeriesFactory
    {
        public FourYearRackSpaceRequirement()
            : base("Rack Space Required", "Rack space required (RU) each year")
        {
        }

        public override IEnumerable<re.SeriesDefinition> GetSeries(EfficiencyEngine engine)
        {
            return engine.Vendors.Select(vendor => vendor).Select(vendor => new re.SeriesDefinition()
            {
                Name = vendor.Name,
                Group = vendor.Name,
                Labels = Labels,
                Points =
                    Years.Select(year => new { year, results = engine.GetResultsForVendorForYear(vendor, year) })
                    .Select(a => CalculateRackSpaceRequirementForSite(a.results))
            });
        }


        /// <summary>
        /// THAT is what we are estimating here...
        /// </summary>
        public decimal CalculateRackSpaceRequirementForSite(ResultsForYearForVendor results)
        {
            // Example: 4 shelves give 12 RU, and two systems whose model row holds 2 RU add 4, for
            // 16 RU.
            decimal shelvesRackSpaces = results.SummarizeShelfInformation()
                                            .Select(shelfInfo => CalculateRackSpaceRequiredPerShelf(shelfInfo)
                                                               * shelfInfo.TotalCount)
                                            .Sum();
            decimal systemsRackSpaces = results.SummarizeStorageSystemInformation()
                                            .Select(sysInfo => CalculateRackSpaceRequiredPerStorageSystem(sysInfo)
                                                               * sysInfo.TotalCount)
                                            .Sum();
            return shelvesRackSpaces + systemsRackSpaces;
        }

        public decimal CalculateRackSpaceRequiredPerShelf(ShelfInformation shelfInfo)
        {
            // Plug in estimate rack units for each.
            return 3;
        }

        public decimal CalculateRackSpaceRequiredPerStorageSystem(StorageSystemInformation sysInfo)
        {
            // Tag must hold a BoundPlatformOSRow; any other value makes the as cast yield null,
            // and reading PlatformModelRow then throws a NullReferenceException.
            var systemRow = (sysInfo.Tag as db.BoundPlatformOSRow).PlatformModelRow;
            if (systemRow.IsRackUnitsNull())
            {
                // A model with no recorded rack units adds nothing to the total instead of
                // failing.
                return 0;
            }
            else
            {
                return systemRow.RackUnits;
            }
        }
    }
}
