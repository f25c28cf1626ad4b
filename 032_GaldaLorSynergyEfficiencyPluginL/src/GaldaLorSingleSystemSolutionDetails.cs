/*
 * Finds one storage system model that can hold every pool of a site and records the drive and
 * shelf layout for each pool on it. The constructor first estimates each pool's minimal drives. It
 * then gets candidate models, either a hinted model alone or models matched to a rough total drive
 * count in increasing size, and tries each in turn. The first model whose drive, shelf and raw
 * capacity limits fit the stocked layout wins and fills poolToSolutionMap. If no model fits, the
 * constructor throws SiteHardwareDeterminationException so the caller can fall back to several
 * systems.
 */
using System.Collections.Generic;
using System.Collections.ObjectModel;
using com.galdalor.pelnevan.synergy.dbapi20;
using static com.galdalor.pelnevan.synergy.dbapi20.DataManagerBasics;
using com.galdalor.pelnevan.synergy.ModelPortability;

namespace GaldaLor.Synergy.EfficiencyPlugin.Logic {
    public class GaldaLorSingleSystemSolutionDetails : IGaldaLorSiteSolutionDetails {
        /// <summary>
        /// Filled only when a model qualifies. PoolHardware can rely on it after construction,
        /// because the constructor throws when no model qualifies.
        /// </summary>
        private Dictionary<StoragePool, GenericPoolHardware> poolToSolutionMap;
        /// <summary>
        /// Optional. When it is null, or it returns null, candidates come from the rough drive
        /// count instead.
        /// </summary>
        private GetsModelHint modelHinter;

        public GaldaLorSingleSystemSolutionDetails(Site site) : this(site, null) { }
        public GaldaLorSingleSystemSolutionDetails(Site site, GetsModelHint modelHinter) : this(site, modelHinter, null) { }
        /// <summary>
        /// reallyForPool is only passed to the model hint callback; layouts are still stocked for
        /// every pool of the site.
        /// </summary>
        public GaldaLorSingleSystemSolutionDetails(Site site, GetsModelHint modelHinter, StoragePool reallyForPool) {
            Site = site;
            this.Pool = reallyForPool;
            this.modelHinter = modelHinter;
            StorageSystemInformation solution = DeterminePlatformModelMatchingSiteRequirementsAndStockPoolSolutionMap();
            if (solution == null)
                throw new SiteHardwareDeterminationException("Couldn't determine solution.");
            SiteSharedStorageSystemInformation = solution;
        }

        public Site Site { get; internal set; }
        public StoragePool Pool { get; internal set; }

        public StorageSystemInformation SiteSharedStorageSystemInformation { get; private set; }

        public ReadOnlyCollection<IPoolHardware> PoolHardware {
            get {
                List<IPoolHardware> list = new List<IPoolHardware>();
                foreach (var v in poolToSolutionMap.Values)
                    list.Add(v);
                return new ReadOnlyCollection<IPoolHardware>(list);
            }
        }

        private StorageSystemInformation DeterminePlatformModelMatchingSiteRequirementsAndStockPoolSolutionMap() {
            var poolDriveInfo = CalculateMinimalDriveCountForEachPool();
            // Candidates are tried in the order given, so when the list comes in increasing size
            // the smallest model that fits is chosen.
            foreach (var versionedModel in ModelsToConsider(poolDriveInfo)) {
                if (StockPoolSolutionMapIfVersionedModelQualifies(versionedModel))
                    return new StorageSystemInformation(versionedModel.PlatformModelRow.Name, 1, versionedModel);
            }
            return null;
        }

        private IEnumerable<BoundPlatformOSRow> ModelsToConsider(Dictionary<StoragePool, DriveInformation> poolDriveInfo) {
            if (modelHinter != null) {
                // A non-null hint replaces the search entirely: only that model is tried, and if
                // it does not fit the constructor throws.
                BoundPlatformOSRow modelHintResult = modelHinter(this.Site, this.Pool);
                if (modelHintResult != null) {
                    return new List<BoundPlatformOSRow>() { modelHintResult };
                }
            }
            return MatchVersionedModelsInIncreasingSize(poolDriveInfo);
        }

        private bool StockPoolSolutionMapIfVersionedModelQualifies(BoundPlatformOSRow versionedModel) {
            // Built locally and published to poolToSolutionMap only on success, so a rejected
            // model never leaves a partial layout behind.
            var solutionMap = new Dictionary<StoragePool, GenericPoolHardware>();
            PortableModelFactory.MakePortableModel(EfficiencyEngineResourceLoader.DataManagerBasics);
            if (versionedModel.PlatformModelRow.GetEmbeddedPlatformShelfDetailRows().Length > 0) return false;
            int patternIndex = 0;
            int potentialTotalDrives = 0;
            int potentialTotalShelves = 0;
            decimal potentialTotalCapacity_GB = 0;
            foreach (var pool in this.Site.StoragePools) {
                patternIndex++;
                var driveInfo = AssortedHardwareCalculations.FewestLiveDrivesSatisfyingPoolRequirements(pool);
                // Only the first two pools in site order get dedicated root drives: 3 each when
                // the site has exactly two pools, 6 otherwise. So a one-pool site gets 6, and a
                // three-pool site gives 6 to each of its first two pools and none to the third.
                if (patternIndex < 3) {
                    if (this.Site.StoragePools.Count == 2) {
                        driveInfo.DedicatedCount = 3; // Appliance Config SRR: Drives/PSU Config
                    } else {
                        driveInfo.DedicatedCount = 6; // Appliance Config SRR: Drives/PSU Config
                    }
                }
                // Spares are sized on the live count, which now includes the dedicated drives just
                // set.
                driveInfo.SpareCount = AssortedHardwareCalculations.DetermineSpareDriveCount(driveInfo.LiveCount);
                int defaultNumberOfDrivesPerShelf = AssortedHardwareCalculations.DefaultShelfSlotCount();
                int shelfCount = Util.CeilInt(driveInfo.TotalCount, defaultNumberOfDrivesPerShelf);
                // Unused slots in the last shelf are added as extra spares so every shelf is full.
                // For example, if the shelf count comes to 2 for 30 drives at 24 slots, 48 - 30 =
                // 18 spares are added and TotalCount becomes 48.
                int leftOverDrivesInCurrentShelf = shelfCount * defaultNumberOfDrivesPerShelf - driveInfo.TotalCount;
                driveInfo.SpareCount += leftOverDrivesInCurrentShelf;
                var hardware = new GenericPoolHardware(pool);
                hardware.DriveInformation = driveInfo;
                var shelfInfo = new ShelfInformation();
                shelfInfo.DrivesPerShelf = defaultNumberOfDrivesPerShelf;
                shelfInfo.DriveVitalStatistics = driveInfo.DriveVitalStatistics;
                shelfInfo.TotalCount = shelfCount;
                hardware.ShelfInformation = shelfInfo;
                solutionMap[pool] = hardware;


                potentialTotalDrives += driveInfo.TotalCount;
                potentialTotalShelves += shelfCount;
                // Raw capacity uses the padded TotalCount, so filler spares count against the
                // model's limit.
                potentialTotalCapacity_GB += driveInfo.TotalCount * driveInfo.DriveVitalStatistics.MarketingCapacity_GB;
            }
            // Exceeding any one limit rejects the model; all three must hold.
            if (potentialTotalDrives > versionedModel.MaxDriveCount) return false;
            if (potentialTotalShelves > versionedModel.MaxExtDiskShelves) return false;
            if (potentialTotalCapacity_GB > versionedModel.MaxRawCapacity_GB) return false;
            poolToSolutionMap = solutionMap;
            return true;
        }

        private StoragePool SelectSmallestPoolByDriveCount(Dictionary<StoragePool, DriveInformation> poolDriveInfo) {
            StoragePool selected = null;
            int lowestCount = 0;
            foreach (var pool in poolDriveInfo.Keys) {
                var driveInfo = poolDriveInfo[pool];
                // Ties keep the first pool seen because the comparison is strict. An empty
                // dictionary returns null.
                if (selected == null || lowestCount > driveInfo.TotalCount) {
                    selected = pool;
                    lowestCount = driveInfo.TotalCount;
                }
            }
            return selected;
        }

        /// <summary>
        /// A coarse estimate used only to pick candidate models. Unlike the stocking step, it
        /// always adds 3 root drives and does not pad to full shelves. For example, live counts of
        /// 20 and 10 give (23 plus spares for 23) plus (13 plus spares for 13).
        /// </summary>
        private int DetermineRoughDriveCount(Dictionary<StoragePool, DriveInformation> poolDriveInfo) {
            int rough = 0;
            int pattern = 0;
            foreach (var driveInfo in poolDriveInfo.Values) {
                var poolPatternCount = driveInfo.LiveCount;
                pattern++;
                // root drives on the first two patterns
                if (pattern <= 2) {
                    poolPatternCount += 3;
                }
                poolPatternCount += AssortedHardwareCalculations.DetermineSpareDriveCount(poolPatternCount);
                rough += poolPatternCount;
            }
            return rough;
        }

        private Dictionary<StoragePool, DriveInformation> CalculateMinimalDriveCountForEachPool() {
            var poolDriveInfo = new Dictionary<StoragePool, DriveInformation>();
            foreach (var pool in this.Site.StoragePools) {
                poolDriveInfo[pool] = AssortedHardwareCalculations.FewestLiveDrivesSatisfyingPoolRequirements(pool);
            }
            return poolDriveInfo;
        }

        private IEnumerable<BoundPlatformOSRow> MatchVersionedModelsInIncreasingSize(Dictionary<StoragePool, DriveInformation> poolDriveInfo) {
            StoragePool smallestPool = SelectSmallestPoolByDriveCount(poolDriveInfo);
            DriveInformation smallestDriveInfo = poolDriveInfo[smallestPool];
            int rough = DetermineRoughDriveCount(poolDriveInfo);
            // Only the rough total decides which models are returned.
            return AssortedHardwareCalculations.MatchVersionedModelsInIncreasingSize(rough);
        }
    }
}
