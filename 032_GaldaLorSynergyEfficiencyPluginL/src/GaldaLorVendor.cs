/*
 * Vendor option named exactly "GaldaLor", the one GetResultsForYearForGaldaLor selects; its
 * per-site calculators come from GaldaLorMediaDeriver.
 */
namespace GaldaLor.Synergy.EfficiencyPlugin.Logic
{
    public class GaldaLorVendor: VendorBase, IVendor
    {
        public GaldaLorVendor()
        {
            Name = "GaldaLor";
            SiteMediaRequirementCalculators = new GaldaLorMediaDeriver().SiteMediaRequirementCalculators;
        }
    }
}
