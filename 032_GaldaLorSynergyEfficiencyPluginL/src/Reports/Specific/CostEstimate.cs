/*
 * Pairs a cost category name with its estimated dollars per year; the estimators here return one
 * per call, named by their CostName.
 */
using System;

namespace GaldaLor.Synergy.EfficiencyPlugin.Logic.Reports.Specific
{
    /// <summary>
    /// Simple value object, really just a glorified Tuple.
    /// </summary>
    public class CostEstimate
    {
        public CostEstimate(string name, decimal dollarsPerYear)
        {
            this.Name = name;
            this.DollarsPerYear = dollarsPerYear;
        }

        public string Name { get; set; }
        public decimal DollarsPerYear { get; set; }
    }
}
