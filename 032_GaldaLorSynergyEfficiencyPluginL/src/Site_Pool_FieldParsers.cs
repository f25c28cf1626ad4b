/*
 * Groups derived media requirements into sites and storage pools. The bootstrapping constructor
 * pulls every requirement projected for a given year from a MediaDerivationEngine and passes each
 * through AddMediaRequirement. That method finds the site whose Basis equals the requirement's
 * SiteBasis, then the first pool at that site the requirement accepts, creating either one when
 * nothing matches, and only then records the requirement. StoragePool keeps its requirements and
 * sums their sizes, and the hardware calculations read that sum as the pool's capacity need. The
 * order in which requirements arrive decides which existing pool one lands in when several would
 * match.
 */
namespace GaldaLor.Synergy.EfficiencyPlugin.Logic {
    using System;
    using System.Collections.Generic;
    using System.Collections.ObjectModel;

    /// <summary>
    ///     Allocates derived media requirements to sites and storage pools, creating them where necessary.
    /// </summary>
    public class SiteAndPoolAllocator {
        /// <summary>
        /// Every requirement accepted so far, in arrival order; Contains on this list is what
        /// rejects duplicates.
        /// </summary>
        private readonly List<DerivedMediaRequirement> knownMediaRequirements;
        /// <summary>
        /// Sites created on demand, at most one per distinct SiteBasis, because lookup always
        /// reuses an existing one first.
        /// </summary>
        private readonly List<Site> sites;

        /// <summary>
        ///     Initializes a new instance of the <see cref="SiteAndPoolAllocator" /> class.
        /// </summary>
        public SiteAndPoolAllocator() {
            knownMediaRequirements = new List<DerivedMediaRequirement>();
            sites = new List<Site>();
        }

        /// <summary>
        ///     Initializes a new instance of the <see cref="SiteAndPoolAllocator" /> class, having bootstrapped itself by pulling
        ///     in all the <see cref="DerivedMediaRequirement" />s  that exist at the point in time in the future, given by
        ///     <paramref name="yearsSincePurchase" />.
        /// </summary>
        /// <param name="engine">the efficiency engine that has chosen <paramref name="yearsSincePurchase" /></param>
        /// <param name="vendor">the vendor whose media is being projected</param>
        /// <param name="yearsSincePurchase">the years from the baseline</param>
        public SiteAndPoolAllocator(EfficiencyEngine engine, IVendor vendor, int yearsSincePurchase)
            : this() {
            var mediaDerivationEngine = new MediaDerivationEngine(vendor);

            // Each yielded requirement gets the same duplicate check and placement as a direct
            // call, so a repeated requirement from the engine throws ArgumentException here.
            foreach (var mediaRequirement in mediaDerivationEngine.YieldMediaRequirementsForYear(yearsSincePurchase)) {
                AddMediaRequirement(mediaRequirement);
            }
        }

        public ReadOnlyCollection<DerivedMediaRequirement> MediaRequirements {
            get { return knownMediaRequirements.AsReadOnly(); }
        }

        public ReadOnlyCollection<Site> Sites {
            get { return sites.AsReadOnly(); }
        }

        /// <summary>
        /// Placement happens before recording, so a requirement whose placement throws is not
        /// recorded as known; adding an equal requirement a second time throws instead of putting
        /// it in a pool twice.
        /// </summary>
        public void AddMediaRequirement(DerivedMediaRequirement mediaRequirement) {
            if (knownMediaRequirements.Contains(mediaRequirement)) {
                throw new ArgumentException("media requirement already known", "mediaRequirement");
            }

            AddMediaRequirementToSiteAndPoolCreatingThemIfNecessary(mediaRequirement);
            knownMediaRequirements.Add(mediaRequirement);
        }

        private void AddMediaRequirementToSiteAndPoolCreatingThemIfNecessary(DerivedMediaRequirement mediaRequirement) {
            var site = FindOrCreateSiteForMediaRequirement(mediaRequirement);
            var pool = FindOrCreatePoolForMediaRequirement(site, mediaRequirement);

            pool.Add(mediaRequirement);
        }

        private Site FindOrCreateSiteForMediaRequirement(DerivedMediaRequirement mediaRequirement) {
            foreach (var s in sites) {
                // Reuse depends on == between the basis values, so the equality of that type
                // decides whether two requirements share a site.
                if (s.Basis == mediaRequirement.SiteBasis) {
                    return s;
                }
            }

            var site = new Site(mediaRequirement.SiteBasis);
            sites.Add(site);

            return site;
        }

        private StoragePool FindOrCreatePoolForMediaRequirement(Site site, DerivedMediaRequirement mediaRequirement) {
            // The requirement must satisfy an existing pool's expectations, otherwise we make a new one.

            foreach (var poolCandidate in site.StoragePools) {
                // The requirement decides the match: the first pool in creation order that it
                // accepts is used, even if a later pool would also accept it.
                if (mediaRequirement.PoolMatchesMyExpectations(poolCandidate)) {
                    return poolCandidate;
                }
            }

            // With no match, a new pool is built from the requirement's own expected RAID type and
            // drive speed, and later requirements are tested against it as well.
            return site.AddNewStoragePool(mediaRequirement.ExpectedRaidType, mediaRequirement.ExpectedDriveSpeed);
        }
    }

    /// <summary>
    ///     A grouping of similar auto-tiered media with common operational expectations at a Site.
    /// </summary>
    public class StoragePool {
        /// <summary>
        /// Requirements placed in this pool; Add does not check them against RaidType or
        /// DriveSpeed.
        /// </summary>
        private readonly List<DerivedMediaRequirement> derivedMediaRequirements;

        public StoragePool(Site site, RoughRaidType raidType, RoughDriveSpeed driveSpeed) {
            Site = site;
            RaidType = raidType;
            DriveSpeed = driveSpeed;
            // Every pool starts with the same generic name; callers may rename it through the
            // setter.
            Name = "Storage Pool";

            derivedMediaRequirements = new List<DerivedMediaRequirement>();
        }

        public string Name { get; set; }
        public RoughRaidType RaidType { get; private set; }
        public RoughDriveSpeed DriveSpeed { get; private set; }
        public Site Site { get; private set; }

        public ReadOnlyCollection<DerivedMediaRequirement> DerivedMediaRequirements {
            get { return derivedMediaRequirements.AsReadOnly(); }
        }

        public void Add(DerivedMediaRequirement mediaRequirement) {
            derivedMediaRequirements.Add(mediaRequirement);
        }

        public override string ToString() {
            // Format index 4 is the total size, so the text reads like "Storage Pool (1,234.5GiB)
            // at <site> (<speed>, <raid>)".
            return String.Format("{0} ({4:#,##0.0}GiB) at {1} ({2}, {3})", Name, Site, DriveSpeed, RaidType,
                                 CalculateTotalMediaRequirement_GiB());
        }

        /// <summary>
        /// Sums each requirement's Size_GiB as a decimal, so an empty pool yields 0. The drive
        /// sizing divides this total by a single drive's usable yield.
        /// </summary>
        public decimal CalculateTotalMediaRequirement_GiB() {
            decimal total = 0;

            foreach (var derivedMediaRequirement in derivedMediaRequirements) {
                total += (decimal) derivedMediaRequirement.Size_GiB;
            }

            return total;
        }
    }
}
