/*
 * Shared vendor state: a name, which the engine uses as its results cache key, and media
 * requirement calculators per site basis, both settable only by subclasses.
 */
using System.Collections.Generic;

namespace GaldaLor.Synergy.EfficiencyPlugin.Logic
{
    public abstract class VendorBase : IVendor
    {
        public string Name { get; protected set; }
        public Dictionary<SiteBasis, SiteMediaRequirementCalculatorForGenericWorkloads> SiteMediaRequirementCalculators { get; protected set; }
    }
}
