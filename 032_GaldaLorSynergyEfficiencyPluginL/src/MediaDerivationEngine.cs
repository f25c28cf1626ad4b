/*
 * Collects use cases for one vendor and turns them into disk requirements for a given year after
 * purchase. Each use case yields its workloads for that year, and each workload is routed to a
 * per-site derivation. The non-null results feed a new SiteAndPoolAllocator. Generic workloads are
 * sized by the vendor's site table, custom workloads size themselves, and other workloads produce
 * nothing. All queries are deferred, so the use case list is read only when results are
 * enumerated.
 */
namespace GaldaLor.Synergy.EfficiencyPlugin.Logic
{
    using System;
    using System.Collections.Generic;
    using System.Collections.ObjectModel;
    using System.Linq;

    public class MediaDerivationEngine
    {
        List<IUseCase> useCases;

        public MediaDerivationEngine(IVendor vendor)
        {
            useCases = new List<IUseCase>();
            Vendor = vendor;
        }

        public MediaDerivationEngine(IVendor vendor, IEnumerable<IUseCase> useCases)
            : this(vendor)
        {
            // ToList copies the sequence, so later changes to the caller's collection are not
            // seen.
            this.useCases = useCases.ToList();
        }

        public IVendor Vendor { get; private set; }

        public ReadOnlyCollection<IUseCase> UseCases
        {
            get
            {
                // This is a read-only view over the live list, so use cases added later show up in
                // it.
                return new ReadOnlyCollection<IUseCase>(useCases);
            }
        }
        
        public void AddUseCase(IUseCase useCase)
        {
            useCases.Add(useCase);
        }

        //used to project out the number of dirves needed at a certain point in time, rinse repeat.
        public IEnumerable<DerivedMediaRequirement> YieldMediaRequirementsForYear(int yearsSincePurchase)
        {
            // Nulls from sites whose option is off are filtered here, not in
            // YieldMediaRequirementsForWorkload.
            var query = from useCase in useCases
                        from workload in useCase.YieldAtomicWorkloadsForYear(yearsSincePurchase)
                        from mediaRequirements in YieldMediaRequirementsForWorkload(workload)
                        where mediaRequirements != null
                        select mediaRequirements;

            return query;
        }

        //used to call the appropriate derive function across all sites, for every workload we have
        public IEnumerable<DerivedMediaRequirement> YieldMediaRequirementsForWorkload(IAtomicWorkload atomicWorkload)
        {
            // Every SiteBasis value is tried, so the vendor table must hold an entry for each one,
            // or the dictionary indexer throws KeyNotFoundException.
            var allSites = ((SiteBasis[])Enum.GetValues(typeof(SiteBasis))).Cast<SiteBasis>();
            var siteAndDeriverClosures = allSites.Select(site => new { site, requirementForSite = GetDeriverClosureForWorkload(atomicWorkload)});
            var query = from a in siteAndDeriverClosures
                        let site = a.site
                        let requirement = a.requirementForSite.Invoke(site)
                        select requirement;
            return query;
        }

        public Func<SiteBasis, DerivedMediaRequirement> GetDeriverClosureForWorkload(IAtomicWorkload atomicWorkload)
        {
            //the first is a workload we can derive with an arbitrary vendor model
            //the second is a workload that calculates the MR in a vendor-specific way and just returns it

            //otherwise we do nothing.
            if (atomicWorkload is IGenericAtomicWorkload)
            {
                // This is tested before the custom case, so a workload implementing both
                // interfaces is sized by the vendor table.
                return (s => Vendor.SiteMediaRequirementCalculators[s].Invoke(atomicWorkload as IGenericAtomicWorkload));
            }
            else if (atomicWorkload is ICustomAtomicWorkload)
            {
                return (s => (atomicWorkload as ICustomAtomicWorkload).DeriveMediaRequirementForVendorForSite(Vendor, s));
            }
            else
            {
                // Unknown workload types return null for every site, and the year query drops
                // those nulls.
                return (s => (DerivedMediaRequirement)null);
            }
        }

        public SiteAndPoolAllocator ProduceSiteAndPoolAllocatorForYear(int yearsSincePurchase)
        {
            var allocator = new SiteAndPoolAllocator();
            var query = YieldMediaRequirementsForYear(yearsSincePurchase);
            // Enumerating here is what actually runs the derivation for every use case and site.
            foreach (var requirement in query)
            {
                allocator.AddMediaRequirement(requirement);
            }
            return allocator;
        }
    }
}
