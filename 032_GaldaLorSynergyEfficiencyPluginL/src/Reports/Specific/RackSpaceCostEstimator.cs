/*
 * Prices a vendor's yearly rack footprint. Shelves count 3 RU each and storage systems count the
 * rack units on their platform model row. The total is turned into a fractional number of 42-unit
 * racks, which is priced at a fixed yearly rate per rack.
 */
using System.Linq;

using db = com.galdalor.pelnevan.synergy.dbapi20.DataManagerBasics;

namespace GaldaLor.Synergy.EfficiencyPlugin.Logic.Reports.Specific
{
    public class RackSpaceCostEstimator : ICostEstimator
    {
        public RackSpaceCostEstimator()
        {
            this.DollarsPerRackPerYear = new decimal(1200.24d);
            this.RackUnitsPerRack = new decimal(42d);
            this.CostName = "Rack Space";
        }

        #region ICostEstimator roles

        public string CostName { get; private set; }

        #endregion
        
        public decimal DollarsPerRackPerYear { get; set; }
        public decimal RackUnitsPerRack { get; set; }

        public CostEstimate GetAnnualCost(ResultsForYearForVendor results)
        {
            return new CostEstimate(this.CostName, this.CalculateRackSpaceCostPerYear(results));
        }

        public decimal CalculateRackSpaceCostPerYear(ResultsForYearForVendor results)
        {
            decimal reqRackSpace = this.CalculateRackSpaceRequirement(results);
            // A RackUnitsPerRack of 0, set through its setter, makes this decimal division throw
            // DivideByZeroException.
            decimal rackCount = reqRackSpace / this.RackUnitsPerRack;
            // Racks are not rounded up, so a partial rack costs its share. Example: 18 RU is 18 /
            // 42 ≈ 0.4286 racks, times 1200.24 ≈ 514.39 a year.
            return rackCount * this.DollarsPerRackPerYear;
        }

        public decimal CalculateRackSpaceRequirement(ResultsForYearForVendor results)
        {
            decimal shelvesRackSpaces = results.SummarizeShelfInformation().Select(shelfInfo => this.CalculateRackSpaceRequiredPerShelf(shelfInfo) 
                                                               * shelfInfo.TotalCount).Sum();
            decimal systemsRackSpaces = results.SummarizeStorageSystemInformation().Select(sysInfo => this.CalculateRackSpaceRequiredPerStorageSystem(sysInfo)
                                                               * sysInfo.TotalCount).Sum();
            return shelvesRackSpaces + systemsRackSpaces;
        }

        public decimal CalculateRackSpaceRequiredPerShelf(ShelfInformation shelfInfo)
        {
            // Plug in estimate rack units for each.
            return 3;
        }

        public decimal CalculateRackSpaceRequiredPerStorageSystem(StorageSystemInformation sysInfo)
        {
            // Tag must be a BoundPlatformOSRow, or the as cast gives null and this line throws a
            // NullReferenceException. A model with no recorded rack units contributes 0.
            var systemRow = (sysInfo.Tag as db.BoundPlatformOSRow).PlatformModelRow;
            if (systemRow.IsRackUnitsNull())
            {
                return 0;
            }
            else
            {
                return systemRow.RackUnits;
            }
        }
    }
}
