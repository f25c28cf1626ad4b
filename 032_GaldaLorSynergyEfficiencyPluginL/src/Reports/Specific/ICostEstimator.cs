namespace GaldaLor.Synergy.EfficiencyPlugin.Logic.Reports.Specific
{
    /// <summary>
    /// Specifies a thing that estimates cost.
    /// </summary>
    public interface ICostEstimator
    {
        /// <summary>
        /// The name of the thing being measured, i.e. Purchase/Support/Assurance/Refresh
        /// </summary>
        string CostName { get; }

        /// <summary>
        /// The cost estimate for a year for a given vendor results group.
        /// </summary>
        CostEstimate GetAnnualCost(ResultsForYearForVendor results);
    }
}
