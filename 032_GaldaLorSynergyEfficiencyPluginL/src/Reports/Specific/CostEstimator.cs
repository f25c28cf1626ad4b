/*
 * Runs each registered cost estimator over one vendor's year of results and yields their annual
 * estimates in list order: rack space first, then power.
 */
using System.Collections.Generic;
using System.Linq;

namespace GaldaLor.Synergy.EfficiencyPlugin.Logic.Reports.Specific
{
    /// <summary>
    /// Aggregates the individual cost estimates and is capable of emitting a report of them.
    /// </summary>
    public class CostEstimator
    {
        public CostEstimator()
        {
            this.Estimators = new List<ICostEstimator>() { 
                new RackSpaceCostEstimator(), 
                new PowerCostEstimator() 
            };
        }

        public IEnumerable<ICostEstimator> Estimators { get; set; }

        public IEnumerable<CostEstimate> GetAnnualCosts(ResultsForYearForVendor results)
        {
            // This is lazy: the estimators run only when the result is enumerated, and again on
            // each enumeration.
            return this.Estimators.Select(e => e.GetAnnualCost(results));
        }
    }

}
