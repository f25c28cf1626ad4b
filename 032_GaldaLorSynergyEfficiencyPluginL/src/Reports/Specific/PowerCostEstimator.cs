/*
 * Estimates a yearly power cost for one vendor's year of results. Every shelf draws 2 amps and
 * every storage system 8, each times the count the results summarize, and the total amps are
 * multiplied by a fixed rate in dollars per amp per year.
 */
using System.Linq;

namespace GaldaLor.Synergy.EfficiencyPlugin.Logic.Reports.Specific
{
    public class PowerCostEstimator : ICostEstimator
    {
        public PowerCostEstimator()
        {
            decimal cost_dollars_per_kilowatt = new decimal(0.1013d);
            decimal kilowatts_per_amp = new decimal(0.11d);
            decimal average_amps_per_shelf = new decimal(0.8d);
            decimal hours_per_year = new decimal(24 * 365);
            decimal amps_per_year = kilowatts_per_amp * average_amps_per_shelf * hours_per_year;
            // 0.11 × 0.8 × 8760 hours × 0.1013 gives about 78.09 dollars per amp per year. The
            // public setter lets a caller replace this rate after construction.
            this.DollarsPerAmpPerYear = amps_per_year * cost_dollars_per_kilowatt;
            this.CostName = "Power";
        }

        #region ICostEstimator roles

        public string CostName { get; private set; }

        #endregion
        
        public decimal DollarsPerAmpPerYear { get; set; }

        public CostEstimate GetAnnualCost(ResultsForYearForVendor results)
        {
            // Example: 10 shelves and one system draw 10 × 2 + 8 = 28 amps, costing about 28 ×
            // 78.09 = 2186.52 a year.
            return new CostEstimate(this.CostName, this.DollarsPerAmpPerYear * this.CalculatePower(results));
        }

        public decimal CalculatePower(ResultsForYearForVendor results)
        {
            decimal shelvesRackSpaces = results.SummarizeShelfInformation().Select(shelfInfo => this.CalculatePowerRequiredPerShelf(shelfInfo)
                                                               * shelfInfo.TotalCount).Sum();
            decimal systemsRackSpaces = results.SummarizeStorageSystemInformation().Select(sysInfo => this.CalculatePowerRequiredPerStorageSystem(sysInfo)
                                                               * sysInfo.TotalCount).Sum();
            return shelvesRackSpaces + systemsRackSpaces;
        }

        public decimal CalculatePowerRequiredPerShelf(ShelfInformation shelfInfo)
        {
	        // Plug in estimate power for HP EVA Shelf (in Amps)
	        return 2;
        }

        public decimal CalculatePowerRequiredPerStorageSystem(StorageSystemInformation sysInfo)
        {
            return 8;
        }
    }
}
