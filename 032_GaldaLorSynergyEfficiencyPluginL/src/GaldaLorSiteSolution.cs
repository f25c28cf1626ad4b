/*
 * Wraps a site's hardware answer. It first tries a single shared storage system and, if that
 * throws SiteHardwareDeterminationException, uses a multiple-system solution instead. It then
 * exposes the chosen details' hardware and summaries, and it builds the portable model from those
 * details on first access and caches it.
 */
using System.Collections.Generic;
using System.Collections.ObjectModel;
using com.galdalor.pelnevan.synergy.dbapi20;
using com.galdalor.pelnevan.synergy.ModelPortability;


namespace GaldaLor.Synergy.EfficiencyPlugin.Logic {
    public class GaldaLorSiteSolution : ISiteHardware {
        private PortableModel cachedPortableModel;

        public GaldaLorSiteSolution(Site site, GetsModelHint modelHinter) {
            Site = site;
            try {
                // Any other exception type propagates; only failing to find a single fitting
                // system triggers the fallback.
                GaldaLorSolutionDetails = new GaldaLorSingleSystemSolutionDetails(site, modelHinter);
            } catch (SiteHardwareDeterminationException) {
                GaldaLorSolutionDetails = new GaldaLorMultipleSystemSolutionDetails(site, modelHinter);
            }
        }

        public Site Site { get; internal set; }

        public IGaldaLorSiteSolutionDetails GaldaLorSolutionDetails { get; private set; }

        public PortableModel PortableModel {
            get {
                // Built on first read and reused for every later read.
                if (cachedPortableModel == null) {
                    var builder = new GaldaLorModelBuilder();
                    builder.AddSolution(GaldaLorSolutionDetails);
                    cachedPortableModel = builder.Model;
                }
                return cachedPortableModel;
            }
        }

        public StorageSystemInformation SiteSharedStorageSystemInformation {
            get { return GaldaLorSolutionDetails.SiteSharedStorageSystemInformation; }
        }

        public ReadOnlyCollection<IPoolHardware> PoolHardware {
            get { return GaldaLorSolutionDetails.PoolHardware; }
        }

        /// <summary>
        /// Lazy iterators: PoolHardware is read when enumeration starts, yielding one entry per
        /// pool in its order.
        /// </summary>
        public IEnumerable<ShelfInformation> SummarizeShelfInformation() {
            foreach (var perPoolHardware in this.PoolHardware)
                yield return perPoolHardware.ShelfInformation;
        }

        public IEnumerable<DriveInformation> SummarizeDriveInformation() {
            foreach (var perPoolHardware in this.PoolHardware)
                yield return perPoolHardware.DriveInformation;
        }

        /// <summary>
        /// Yields the shared system first, then each pool's dedicated system. It skips any that is
        /// null or has a zero count, such as a default-constructed StorageSystemInformation.
        /// </summary>
        public IEnumerable<StorageSystemInformation> SummarizeStorageSystemInformation() {
            if (SiteSharedStorageSystemInformation != null && SiteSharedStorageSystemInformation.TotalCount > 0)
                yield return SiteSharedStorageSystemInformation;
            foreach (var poolHardware in PoolHardware) {
                if (poolHardware.PoolDedicatedStorageSystemInformation != null
                        && poolHardware.PoolDedicatedStorageSystemInformation.TotalCount > 0)
                    yield return poolHardware.PoolDedicatedStorageSystemInformation;
            }
        }
    }
}
