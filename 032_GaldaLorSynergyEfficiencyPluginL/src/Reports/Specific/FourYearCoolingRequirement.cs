/*
 * Estimates, for each vendor and each year, the heat load of the planned storage in BTU/hr. It
 * adds a fixed per-shelf figure, chosen by drive speed, and a fixed per-system figure, each
 * multiplied by how many of that item the year's results summarize. GetSeries yields one series
 * per vendor, with one point per entry in Years computed by CalculateCoolingRequirementForSite.
 * The points are lazy, so engine results are fetched only when the series is enumerated.
 */
using System;
using System.Collections.Generic;
using System.Linq;

using re = GaldaLor.Synergy.EfficiencyPlugin.Reporting;

namespace GaldaLor.Synergy.EfficiencyPlugin.Logic.Reports.Specific
{
    [re.Automatic, re.AutoTest]
    public class FourYearCoolingRequirement : AbstractFourYearSeriesFactory
    {
        public FourYearCoolingRequirement ()
            : base ("Cooling Required", "Cooling required (BTU/hr) each year")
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
                    Years.Select (year => new { year, results = engine.GetResultsForVendorForYear (vendor, year) })
                    .Select(a => CalculateCoolingRequirementForSite(a.results))
            });
        }


        /// <summary>
        /// THAT is what we are estimating here...
        /// </summary>
        public decimal CalculateCoolingRequirementForSite (ResultsForYearForVendor results)
        {
            // Example: 5 fast shelves and 2 slow ones give 5 × 1410 + 2 × 1024 = 9098, and one
            // storage system adds 2686, for 11784 BTU/hr.
            decimal shelvesCooling = results.SummarizeShelfInformation()
                                            .Select (shelfInfo => CalculateCoolingRequiredPerShelf (shelfInfo)
                                                                   * shelfInfo.TotalCount)
                                            .Sum ();
            decimal systemsCooling = results.SummarizeStorageSystemInformation()
                                            .Select(sysInfo => CalculateCoolingRequiredPerStorageSystem(sysInfo)
                                                               * sysInfo.TotalCount)
                                            .Sum ();
            return shelvesCooling + systemsCooling;
        }

        public decimal CalculateCoolingRequiredPerShelf (ShelfInformation shelfInfo)
        {
            // Plug in estimate BTU/hr for each.
            switch (shelfInfo.DriveVitalStatistics.DriveSpeed)
            {
                case RoughDriveSpeed.Fast: return 1410;
                case RoughDriveSpeed.Slow: return 1024;
                // Any drive speed other than Fast or Slow throws here, and the exception surfaces
                // when the series points are enumerated.
                default: throw new NotImplementedException ();
            }
        }

        public decimal CalculateCoolingRequiredPerStorageSystem (StorageSystemInformation sysInfo)
        {
            var tag = sysInfo.Tag;

            // Plug in estimate BTU/hr for each.
            return 2686;
        }
    }
}
