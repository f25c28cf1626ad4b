/*
 * Estimates each vendor's yearly operating cost from the usable storage of every site's pools,
 * summing all sites into one chart point per year.
 */
using System;
using System.Collections.Generic;
using System.Linq;

using re = GaldaLor.Synergy.EfficiencyPlugin.Reporting;

namespace GaldaLor.Synergy.EfficiencyPlugin.Logic.Reports.Specific
{
    [re.Automatic, re.AutoTest]
    public class FourYearOpEx : AbstractFourYearSeriesFactory
    {
        public FourYearOpEx ()
            : base ("Operational Expense (RISE compatible)", "Operational expense each year ($USD, RISE compatible)")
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
                    Years.Select(year => engine.GetResultsForVendorForYear(vendor, year).Sites.Select(site => CalculateOpExForSite(site)).Sum())
            });
        }

        public decimal CalculateOpExForSite (Site site)
        {
            decimal usable_GiB = site.StoragePools.Select (pool => pool.CalculateTotalMediaRequirement_GiB ()).Sum ();
            return CalculateOpExFromUsableStorage (usable_GiB);
        }

        /// <summary>
        /// Example: 102400 GiB is 100 TiB. The license figure of 1,000,000 only feeds maintenance:
        /// (1,000,000 + 1 × 200,000) × 12 / 100 = 144,000. Administration is 250 × 100 × 0.36 =
        /// 9,000 and media is 600 × 12 = 7,200, for a total of 160,200.
        /// </summary>
        public decimal CalculateOpExFromUsableStorage (decimal usable_GiB)
        {
            decimal TiB = usable_GiB / 1024m;
            decimal TiB1 = TiB / 100m; // Ask the spreadsheet jockeys on this one ;-)
            decimal lic_st = TiB * 10000m;    // One-time license cost
            // Math.Ceiling charges the 200,000 step once per started block of 100 TiB, so 150 TiB
            // pays for two blocks.
            decimal ma_st = (lic_st + Math.Ceiling (TiB1) * 200000m) * 12 / 100; // annual maintenance.
            decimal ad_st = 250m * TiB * 0.36m; // Administration time
            decimal mi_st = 600 * ((TiB / 50m) * 6); // Media replacement cost
            return ma_st + ad_st + mi_st;
        }
    }
}
