/*
 * Vendor option named "GaldaLor (un-opt)", whose per-site calculators come from
 * UnOptimizedGaldaLorMediaDeriver; this distinct name keeps its cached results separate.
 */
namespace GaldaLor.Synergy.EfficiencyPlugin.Logic {
	public class UnOptimizedGaldaLorVendor : VendorBase, IVendor {
		public UnOptimizedGaldaLorVendor() {
			Name = "GaldaLor (un-opt)";
			SiteMediaRequirementCalculators = new UnOptimizedGaldaLorMediaDeriver().SiteMediaRequirementCalculators;
		}
	}
}
