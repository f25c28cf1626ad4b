/*
 * Turns site storage pools into hardware counts and then into a portable system model. For each
 * pool, GaldaLorMultipleSystemSolutionDetails estimates how many systems the pool needs from its
 * drive count and a platform's maximum drives. It then tries slice counts around that estimate,
 * solving one single-system site per slice, and merges the slices' drive, shelf and system counts
 * into one GenericPoolHardware record per pool. AssortedHardwareCalculations supplies the drive
 * yields, RAID group arithmetic and platform lists. GaldaLorModelBuilder takes each site solution
 * once, adds storage system rows with numbered controller names, and fills each system with
 * shelves of disks that match the pool's drive speed.
 */
namespace GaldaLor.Synergy.EfficiencyPlugin.Logic {
    using System;
    using System.Collections.Generic;
    using System.Collections.ObjectModel;
    using System.Linq;
    using static com.galdalor.pelnevan.synergy.dbapi20.DataManagerBasics;
    using com.galdalor.pelnevan.synergy.ModelPortability;

    /// <summary>
    ///     Describes a custom solution that is tailored to the <see cref="Site" /> and the
    ///     <see cref="IEnumerable{DerivedMediaRequirement}" /> associated therewith.
    /// </summary>
    public class GaldaLorMultipleSystemSolutionDetails : IGaldaLorSiteSolutionDetails {
        /// <summary>
        /// Filled once during construction by MergeSinglePoolSitesIntoSelf, holding one merged
        /// hardware record per pool of the site.
        /// </summary>
        private Dictionary<StoragePool, GenericPoolHardware> poolToSolutionMap;
        /// <summary>
        /// Handed to every per-slice single-system solution.
        /// </summary>
        private GetsModelHint modelHinter;

        /// <summary>
        ///     Initializes a new instance of the <see cref="GaldaLorMultipleSystemSolutionDetails" /> class in a prescribed manner.
        /// </summary>
        /// <param name="site">Site for which the solution is presented</param>
        /// <param name="modelHinter">Hints at particular model identifiers to use where possible</param>
        /// <param name="singleSiteSolutionFactory">
        ///     an optional factory method for new instances of
        ///     <see cref="GaldaLorSingleSystemSolutionDetails" />
        /// </param>
        public GaldaLorMultipleSystemSolutionDetails(Site site, GetsModelHint modelHinter,
                                                   SingleSiteSolutionFactoryDelegate singleSiteSolutionFactory) {
            Site = site;
            this.modelHinter = modelHinter;
            SingleSiteSolutionFactory = singleSiteSolutionFactory;

            // All hardware is worked out here, after SingleSiteSolutionFactory is assigned, so
            // the whole solution exists once the constructor returns.
            BuildSolutionWithOneOrMoreSystemsPerPool(site);
        }

        /// <summary>
        ///     Initializes a new instance of the <see cref="GaldaLorMultipleSystemSolutionDetails" /> class with a default factory
        ///     for new instances of <see cref="GaldaLorSingleSystemSolutionDetails" />.
        /// </summary>
        /// <param name="site">Site for which the solution is presented</param>
        /// <param name="modelHinter">Hints at particular model identifiers to use where possible</param>
        public GaldaLorMultipleSystemSolutionDetails(Site site, GetsModelHint modelHinter) :
            this(site, modelHinter, DefaultSingleSiteSolutionFactory) {}

        public SingleSiteSolutionFactoryDelegate SingleSiteSolutionFactory { get; private set; }
        public Site Site { get; internal set; }
        public BoundPlatformOSRow PlatformHint { get; set; }
        public StorageSystemInformation SiteSharedStorageSystemInformation { get; private set; }

        /// <summary>
        /// Builds a fresh list from the merged map on every read, one entry per pool, in the
        /// dictionary's enumeration order.
        /// </summary>
        public ReadOnlyCollection<IPoolHardware> PoolHardware {
            get {
                var results = new List<IPoolHardware>();

                foreach (IPoolHardware g in poolToSolutionMap.Values) {
                    results.Add(g);
                }

                return results.AsReadOnly();
            }
        }

        /// <summary>
        ///     Default factory method for new instances of <see cref="GaldaLorSingleSystemSolutionDetails" />
        /// </summary>
        /// <param name="singlePoolSite">a site affording only one pool</param>
        /// <param name="modelHinter">Hints at particular model identifiers to use where possible</param>
        /// <returns></returns>
        public static GaldaLorSingleSystemSolutionDetails DefaultSingleSiteSolutionFactory(Site singlePoolSite,
                                                                                         GetsModelHint modelHinter) {
            return new GaldaLorSingleSystemSolutionDetails(singlePoolSite, modelHinter);
        }

        private void BuildSolutionWithOneOrMoreSystemsPerPool(Site site) {
            var intermediateMap = new AutomaticDictionary<StoragePool, List<IGaldaLorSiteSolutionDetails>>();

            // Each pool's slice solutions are gathered under that pool, then merged into one
            // record per pool.
            foreach (var pool in site.StoragePools) {
                intermediateMap[pool].AddRange(BuildSlicedPoolSolutions(pool));
            }

            MergeSinglePoolSitesIntoSelf(intermediateMap);
        }

        private IEnumerable<IGaldaLorSiteSolutionDetails> BuildSlicedPoolSolutions(StoragePool pool) {
            var solutions = new List<IGaldaLorSiteSolutionDetails>();
            // Estimate of the number of systems, judged by drive count alone.
            var likelySliceCount = EstimateSliceCount(pool);

            // The search window starts one below the estimate but never below 1: an estimate of 1
            // gives 1, and an estimate of 3 gives 2.
            var minInclusiveSlicedBy = likelySliceCount == 1 ? 1 : likelySliceCount - 1;
            var maxExclusiveSlicedBy = likelySliceCount + 2;

            var sliced = false;

            // slicedBy runs up to and including maxExclusiveSlicedBy, so an estimate of 2 tries 1,
            // 2, 3 and 4 and an estimate of 1 tries 1, 2 and 3. The loop stops at the first count
            // for which every slice was solved.
            for (var slicedBy = minInclusiveSlicedBy; !sliced && slicedBy < maxExclusiveSlicedBy + 1; slicedBy++) {
                try {
                    for (var j = 0; j < slicedBy; j++) {
                        // Each of the slicedBy slices is the pool rebuilt with every requirement
                        // divided by slicedBy, solved as a standalone single-system site built by
                        // SingleSiteSolutionFactory.
                        var poolDedicatedSite = MakeDedicatedSiteForPool(pool, slicedBy);
                        var poolDedicatedSolution = SingleSiteSolutionFactory(poolDedicatedSite, modelHinter);
                        solutions.Add(poolDedicatedSolution);
                    }

                    // Reached only when no slice threw, which ends the search at this count.
                    sliced = true;
                }
                catch (SiteHardwareDeterminationException) {
                    // Try the next slice count; give up once all have been tried
                }
            }

            // Every count in the window failed, so the pool could not be placed on any number of
            // systems that was tried.
            if (!sliced) {
                throw new SiteHardwareDeterminationException("Couldn't slice properly.");
            }


            return solutions;
        }

        /// <summary>
        ///     Accounts for the possibility that the pool's requirement could fit in more than one system, but not just one
        /// </summary>
        /// <param name="pool">pool to inspect</param>
        /// <returns>a guess at the number of systems the pool will occupy</returns>
        private int EstimateSliceCount(StoragePool pool) {
            // Uses the hinted platform, or else the largest eligible one, so the estimate is the
            // fewest systems the drives could spread over: 1008 drives on a platform allowing 504
            // gives 2.
            var versionedModel = PlatformHint ?? AssortedHardwareCalculations.BiggestVersionedModel();
            var driveCount = AssortedHardwareCalculations.FewestLiveDrivesSatisfyingPoolRequirements(pool);

            return Util.CeilInt(driveCount.TotalCount, versionedModel.MaxDriveCount);
        }

        /// <summary>
        /// For each pool, the first slice's hardware becomes the combined record and every later
        /// slice adds its drive, shelf and system counts into it; three slices that report one
        /// system each end with a system TotalCount of 3.
        /// </summary>
        private void MergeSinglePoolSitesIntoSelf(AutomaticDictionary<StoragePool, List<IGaldaLorSiteSolutionDetails>> poolSolutions) {
            // Merged solutions carry systems per pool only, and that is what sends
            // GaldaLorModelBuilder down its pool-dedicated path.
            SiteSharedStorageSystemInformation = null; // n/a to site dedicated solutions

            var newDictionary = new Dictionary<StoragePool, GenericPoolHardware>();

            foreach (StoragePool pool in poolSolutions.Keys) {
                GenericPoolHardware combinedHardware = null;

                foreach (var site in poolSolutions[pool]) {
                    if (combinedHardware == null) {
                        combinedHardware = ExtractPoolHardwareFromSinglePoolSiteSolution(site);
                    }
                    else {
                        UpdatePoolHardwareFromSinglePoolSiteSolution(combinedHardware, site);
                    }
                }

                newDictionary[pool] = combinedHardware;
            }

            // Assigned only after every pool is merged, so a throw partway through leaves
            // poolToSolutionMap untouched.
            poolToSolutionMap = newDictionary;
        }

        /// <summary>
        ///     Creates a new <see cref="Site" /> for just the given pool, but sliced every which way.
        /// </summary>
        /// <param name="pool">pool of origin</param>
        /// <param name="slicedBy">total number of slices from the original pool (a suggestion not a requirement)</param>
        /// <returns>a new <see cref="Site" /></returns>
        private Site MakeDedicatedSiteForPool(StoragePool pool, int slicedBy) {
            // The new site keeps the original basis but holds one fresh pool with the same RAID
            // type and drive speed.
            var newSite = new Site(pool.Site.Basis);
            var newPool = newSite.AddNewStoragePool(pool.RaidType, pool.DriveSpeed);

            foreach (var derivedMediaRequirement in pool.DerivedMediaRequirements) {
                // Requirements are rechecked against the fresh pool, and one that does not match
                // it is left out of the slice.
                if (derivedMediaRequirement.PoolMatchesMyExpectations(newPool)) {
                    // With one slice the requirement is added unchanged; otherwise the pool gets
                    // the result of SlicedBy(slicedBy) for each requirement.
                    if (slicedBy > 1) {
                        newPool.Add(derivedMediaRequirement.SlicedBy(slicedBy));
                    }
                    else {
                        newPool.Add(derivedMediaRequirement);
                    }
                }
            }

            return newSite;
        }

        private GenericPoolHardware ExtractPoolHardwareFromSinglePoolSiteSolution(IGaldaLorSiteSolutionDetails poolDedicatedSiteSolution) {
            // A slice must report exactly one pool record; more than one throws
            // NotImplementedException.
            if (poolDedicatedSiteSolution.PoolHardware.Count() > 1) {
                throw new NotImplementedException();
            }

            var poolHardware = poolDedicatedSiteSolution.PoolHardware.First();
            // The slice's SiteSharedStorageSystemInformation becomes this record's
            // PoolDedicatedStorageSystemInformation, next to its drive and shelf information.
            return new GenericPoolHardware(poolHardware.StoragePool) {
                                                                        DriveInformation = poolHardware.DriveInformation,
                                                                        ShelfInformation = poolHardware.ShelfInformation,
                                                                        PoolDedicatedStorageSystemInformation =
                                                                            poolDedicatedSiteSolution.SiteSharedStorageSystemInformation
                                                                    };
        }

        private void UpdatePoolHardwareFromSinglePoolSiteSolution(GenericPoolHardware poolHardware,
                                                                  IGaldaLorSiteSolutionDetails poolDedicatedSiteSolution) {
            if (poolDedicatedSiteSolution.PoolHardware.Count() > 1) {
                throw new NotImplementedException();
            }

            // Each part is summed only after checking that the slice uses the same model name or
            // drive statistics; any mismatch throws NotImplementedException.
            ConsolidateStorageSystemInformation(poolHardware.PoolDedicatedStorageSystemInformation,
                                                poolDedicatedSiteSolution.SiteSharedStorageSystemInformation);

            var addedHardware = poolDedicatedSiteSolution.PoolHardware.First();
            ConsolidateDriveInformation(poolHardware.DriveInformation, addedHardware.DriveInformation);
            ConsolidateShelfInformation(poolHardware.ShelfInformation, addedHardware.ShelfInformation);
        }

        private void ConsolidateDriveInformation(DriveInformation target, DriveInformation source) {
            if (!source.DriveVitalStatistics.Equals(target.DriveVitalStatistics)) {
                throw new NotImplementedException();
            }

            // Data and parity counts are summed pairwise: 28 data plus 4 parity added to 28 plus 4
            // gives 56 data and 8 parity, with spares summed separately.
            target.SetDataAndParityCounts(target.DataCount + source.DataCount, target.ParityCount + source.ParityCount);
            target.SpareCount += source.SpareCount;
        }

        private void ConsolidateShelfInformation(ShelfInformation target, ShelfInformation source) {
            if (!source.DriveVitalStatistics.Equals(target.DriveVitalStatistics)) {
                throw new NotImplementedException();
            }

            // Shelf totals add up only when the drive statistics are identical.
            target.TotalCount += source.TotalCount;
        }

        private void ConsolidateStorageSystemInformation(StorageSystemInformation target, StorageSystemInformation source) {
            if (!source.ModelName.Equals(target.ModelName)) {
                throw new NotImplementedException();
            }

            // System counts add up only when the model names are equal.
            target.TotalCount += source.TotalCount;
        }
    }

    /// <summary>
    ///     POCO class that backs
    ///     <see cref="GaldaLorMultipleSystemSolutionDetails.PoolHardware" />
    /// </summary>
    public class GenericPoolHardware : IPoolHardware {
        /// <summary>
        /// Starts with no shelf, drive or system information; the merge fills in all three.
        /// </summary>
        public GenericPoolHardware(StoragePool storagePool) {
            StoragePool = storagePool;

            ShelfInformation = null;
            DriveInformation = null;
            PoolDedicatedStorageSystemInformation = null;
        }

        public StoragePool StoragePool { get; private set; }
        public ShelfInformation ShelfInformation { get; set; }
        public DriveInformation DriveInformation { get; set; }
        public StorageSystemInformation PoolDedicatedStorageSystemInformation { get; set; }
    }

    /// <summary>
    ///     Helper class for reasoning about common GaldaLor hardware optimizations and constraints.
    /// </summary>
    public static class AssortedHardwareCalculations {
        /// <summary>
        ///     Calculates the fewest data and parity drives that satisfy the pool's capacity requirement
        /// </summary>
        /// <param name="pool">the source of requirements&mdash;over capacity even after accounting for overprovisioning factors</param>
        /// <returns>information about vital disk statistics along with a count of data and parity disks</returns>
        public static DriveInformation FewestLiveDrivesSatisfyingPoolRequirements(StoragePool pool) {
            // Only double-parity pools are sized; any other RAID type throws
            // NotImplementedException.
            if (pool.RaidType != RoughRaidType.DoubleParityRaid) {
                throw new NotImplementedException();
            }

            var diskVitals = ChooseDriveAndReturnGaldaLorVitals(pool.DriveSpeed);
            var totalNeeded_GiB = pool.CalculateTotalMediaRequirement_GiB();

            return FewestLiveDrivesSatisfyingCapacityRequirementWithRaidDP(ref diskVitals, totalNeeded_GiB);
        }

        public static DriveInformation FewestLiveDrivesSatisfyingCapacityRequirementWithRaidDP(ref DriveVitalStatistics diskVitals,
                                                                                               decimal totalNeeded_GiB) {
            // Data drives are the pool total divided by one drive's usable yield, rounded up:
            // 10,000 GiB on fast drives yielding about 367.36 GiB each needs 28 drives.
            var dataDisksNeeded = (int) Math.Ceiling(totalNeeded_GiB/diskVitals.YieldAfterAllPerDiskOverheads_GiB);
            var attemptRaidGroupSize = DefaultDoubleParityRaidGroupSizePerExpectedDisk(diskVitals.DriveSpeed);

            // Each group of attemptRaidGroupSize drives holds two parity drives, so a 16-drive
            // fast group carries 14 data drives. Then 28 data drives give Util.CeilInt(28, 14) = 2
            // groups and 4 parity drives.
            var nRaidGroups = Util.CeilInt(dataDisksNeeded, attemptRaidGroupSize - 2);
            var totalParityDisks = nRaidGroups*2;

            // Spares are set to zero; this method counts only data and parity drives.
            return new DriveInformation(diskVitals, dataDisksNeeded, totalParityDisks) {SpareCount = 0};
        }

        public static DriveVitalStatistics ChooseDriveAndReturnGaldaLorVitals(RoughDriveSpeed roughDriveSpeed) {
            switch (roughDriveSpeed) {
                case RoughDriveSpeed.Fast:
                    // Each speed maps to a nominal drive size and to a usable capacity after
                    // ApplyWaflPerDriveOverheads_GiB; any other enum value throws
                    // ArgumentException.
                    return new DriveVitalStatistics(450, ApplyWaflPerDriveOverheads_GiB(408.203125m), roughDriveSpeed);
                case RoughDriveSpeed.Medium:
                    return new DriveVitalStatistics(500, ApplyWaflPerDriveOverheads_GiB(413.194458m), roughDriveSpeed);
                case RoughDriveSpeed.Slow:
                    return new DriveVitalStatistics(1000, ApplyWaflPerDriveOverheads_GiB(827.691162m), roughDriveSpeed);
                default:
                    throw new ArgumentException();
            }
        }

        public static decimal ApplyWaflPerDriveOverheads_GiB(decimal rightSizedCapacity_GiB) {
            // Scales GiB by 1024, subtracts 20.5 in those units, keeps 90% and scales back:
            // 408.203125 becomes (418000 − 20.5) × 0.9 / 1024, about 367.36.
            return (rightSizedCapacity_GiB*1024 - 20.5m)*0.9m/1024;
        }

        public static int DefaultDoubleParityRaidGroupSizePerExpectedDisk(RoughDriveSpeed roughDriveSpeed) {
            // Fast drives use 16-drive double-parity groups; every other speed uses 14.
            return roughDriveSpeed == RoughDriveSpeed.Fast ? 16 : 14;
        }

        public static int DefaultShelfSlotCount() {
            return 14;
        }

        public static int DetermineSpareDriveCount(int liveDrives) {
            // One spare per 84 live drives, as computed by Util.CeilInt; 168 live drives give 2.
            return Util.CeilInt(liveDrives, 84);
        }

        public static IEnumerable<BoundPlatformOSRow> MatchVersionedModelsInIncreasingSize(int minDrives) {
            var results = new List<BoundPlatformOSRow>();

            foreach (BoundPlatformOSRow candidate in FindOntap731().Platforms.Values) {
                // Keeps only rows with a known MaxDriveCount, not past end of availability, with
                // IsClustered equal to "yes", and able to hold minDrives.
                if (!candidate.IsMaxDriveCountNull()
                    && !candidate.PlatformModelRow.IsPastKnownEndOfAvailability()
                    && candidate.PlatformModelRow.IsClustered.Equals("yes")
                    && candidate.MaxDriveCount >= minDrives) {
                    results.Add(candidate);
                }
            }

            // Sorted ascending by MaxDriveCount, so the first entry is the smallest platform that
            // fits.
            results.Sort(new VersionedModelComparer());
            return results;
        }

        public static BoundPlatformOSRow BiggestVersionedModel() {
            BoundPlatformOSRow biggest = null;

            // With minDrives 1 every eligible platform qualifies; keeping the last entry of the
            // ascending list gives the largest, or null when none qualify.
            foreach (var candidate in MatchVersionedModelsInIncreasingSize(1)) {
                biggest = candidate;
            }

            return biggest;
        }

        public static OperatingSystemReleaseRow FindOntap731() {
            // Platform rows come from one fixed vendor and operating-system release in the loaded
            // data.
            return EfficiencyEngineResourceLoader.DataManagerBasics.Vendor["GaldaLor"].OperatingSystemReleases["ONTAP 7.3.1"];
        }

        #region Nested type: VersionedModelComparer

        public class VersionedModelComparer : IComparer<BoundPlatformOSRow> {
            public int Compare(BoundPlatformOSRow x, BoundPlatformOSRow y) {
                // The difference of the MaxDriveCount values is negative when x allows fewer
                // drives, which puts x first.
                return x.MaxDriveCount - y.MaxDriveCount;
            }
        }

        #endregion
    }

    public class GaldaLorModelBuilder {
        /// <summary>
        /// Keys are Site instances and values are the last system number given at that site; a key
        /// being present also marks the site as already added.
        /// </summary>
        private readonly Dictionary<Site, int> systemNumberBySiteBasis;

        /// <summary>
        ///     Initializes a new instance of the <see cref="GaldaLorModelBuilder" /> class.
        /// </summary>
        public GaldaLorModelBuilder() {
            Model = new PortableModel();
            systemNumberBySiteBasis = new Dictionary<Site, int>();
        }

        public PortableModel Model { get; private set; }
        /// <summary>
        /// Set by AddSolution and read by every naming and counting helper, so those helpers apply
        /// only to the solution being added.
        /// </summary>
        private IGaldaLorSiteSolutionDetails CurrentSiteSolution { get; set; }

        /// <summary>
        ///     Adds the storage systems of the given site solution to the model.
        /// </summary>
        /// <param name="siteSolution"></param>
        public void AddSolution(IGaldaLorSiteSolutionDetails siteSolution) {
            // Rejects a site that has already received a system number from an earlier solution.
            ComplainIfWeSawThisSiteBefore(siteSolution.Site);

            CurrentSiteSolution = siteSolution;

            // One shared system with no pool-dedicated systems takes the simple path: a single
            // system that holds every pool's shelves.
            if (ThisSiteHasJustOneSystem()) {
                AddTrivialSystem();
                return;
            }

            ThrowExceptionOnMultipleSiteSharedStorageSystems();
            ThrowExceptionIfSharedAndPoolSystemsAreBothPresent();

            // Past the two checks, shared information that is still present can only have a count
            // other than 1, for example 0; only solutions without it go on to per-pool systems.
            if (CurrentSiteSolution.SiteSharedStorageSystemInformation != null) {
                throw new SiteHardwareDeterminationException();
            }

            foreach (var poolHardware in siteSolution.PoolHardware) {
                CreateStorageSystemsForStoragePool(poolHardware);
            }
        }

        /// <summary>
        ///     Makes as many as <see cref="IPoolHardware.PoolDedicatedStorageSystemInformation" />'s
        ///     <see cref="StorageSystemInformation.TotalCount" /> systems for the given pool.
        /// </summary>
        /// <param name="poolHardware">for a given storage system</param>
        private void CreateStorageSystemsForStoragePool(IPoolHardware poolHardware) {
            // Each pool must bring at least one dedicated system; a missing record or a count of 0
            // throws.
            if (GetSystemCount(poolHardware.PoolDedicatedStorageSystemInformation) == 0) {
                throw new ArgumentOutOfRangeException("poolHardware");
            }

            var driveInfoToExport = new DriveInformationForExport(poolHardware.StoragePool.DriveSpeed);
            var sysModel = GetTaggedPlatform(poolHardware.PoolDedicatedStorageSystemInformation);

            // One system row per counted system, each taking an equal share of the pool's shelves:
            // 6 shelves over 2 systems gives 3 each.
            var sliceCount = GetPoolSliceCount(poolHardware);
            var shelvesPerSlice = GetShelvesPerSlice(poolHardware, sliceCount);

            for (var i = 0; i < sliceCount; i++) {
                // Every row gets the same platform and a new numbered controller name that
                // includes the pool.
                PortableModel.StorageSystemRow storageSystem = MakeStorageSystemRow(sysModel, poolHardware.StoragePool);
                AddShelvesToSystem(storageSystem, driveInfoToExport, shelvesPerSlice);
            }
        }

        private static BoundPlatformOSRow GetTaggedPlatform(StorageSystemInformation sysInfo) {
            // The platform row travels in the Tag of the system information, and the cast expects
            // exactly that type.
            return (BoundPlatformOSRow) sysInfo.Tag;
        }

        private static int GetPoolSliceCount(IPoolHardware poolHardware) {
            if (poolHardware.PoolDedicatedStorageSystemInformation == null) {
                return 1;
            }

            return poolHardware.PoolDedicatedStorageSystemInformation.TotalCount;
        }

        private static int GetShelvesPerSlice(IPoolHardware poolHardware, int slices) {
            // Uneven splits are refused: 7 shelves over 2 systems leaves a remainder of 1 and
            // throws NotImplementedException.
            var shelvesPerSlice = poolHardware.ShelfInformation.TotalCount/slices;
            var remainder = poolHardware.ShelfInformation.TotalCount%slices;

            if (remainder > 0) {
                throw new NotImplementedException("Uneven shelf counts per storage system.");
            }

            return shelvesPerSlice;
        }

        private void ComplainIfWeSawThisSiteBefore(Site site) {
            if (systemNumberBySiteBasis.ContainsKey(site)) {
                throw new ArgumentOutOfRangeException("site");
            }
        }

        private bool ThisSiteHasJustOneSystem() {
            // True only for exactly one shared system and zero pool-dedicated systems, with a null
            // record counting as zero.
            return GetSystemCount(CurrentSiteSolution.SiteSharedStorageSystemInformation) == 1 && GetPoolHardwareSystemCountTotal() == 0;
        }

        private int GetPoolHardwareSystemCountTotal() {
            return CurrentSiteSolution.PoolHardware.Sum(ph => GetSystemCount(ph.PoolDedicatedStorageSystemInformation));
        }

        private void AddTrivialSystem() {
            var sysModel = GetTaggedPlatform(CurrentSiteSolution.SiteSharedStorageSystemInformation);
            // Passing a null pool keeps the drive-speed word out of the controller names.
            PortableModel.StorageSystemRow storageSystem = MakeStorageSystemRow(sysModel, null);

            foreach (var p in CurrentSiteSolution.PoolHardware) {
                // A pool with its own system information cannot go into the single shared system,
                // so it throws.
                if (p.PoolDedicatedStorageSystemInformation != null) {
                    throw new ArgumentOutOfRangeException();
                }

                var pool = p.StoragePool;
                var driveInfoToExport = new DriveInformationForExport(pool.DriveSpeed);

                AddShelvesToSystem(storageSystem, driveInfoToExport, p.ShelfInformation.TotalCount);
            }
        }

        /// <summary>
        /// Each shelf is added by model identifier and then filled with the matching disk
        /// identifier; a count of 0 adds nothing.
        /// </summary>
        private static void AddShelvesToSystem(PortableModel.StorageSystemRow system, DriveInformationForExport exportSpec, int count) {
            for (var i = 0; i < count; i++) {
                PortableModel.ShelfRow shelf = system.AddShelfByModelIdentifier(exportSpec.ShelfIdentifier);
                shelf.FillWithDisks(exportSpec.DiskIdentifier);
            }
        }

        private void ThrowExceptionOnMultipleSiteSharedStorageSystems() {
            if (GetSystemCount(CurrentSiteSolution.SiteSharedStorageSystemInformation) > 1) {
                throw new SiteHardwareDeterminationException("Can't output model given >1 shared storage systems at a site.");
            }
        }

        private void ThrowExceptionIfSharedAndPoolSystemsAreBothPresent() {
            if (GetSystemCount(CurrentSiteSolution.SiteSharedStorageSystemInformation) > 0 && GetPoolHardwareSystemCountTotal() > 0) {
                throw new SiteHardwareDeterminationException("Can't output model given both shared site systems and dedicated pool systems");
            }
        }

        /// <summary>
        /// Missing information counts as zero systems, so the callers can compare counts directly.
        /// </summary>
        private static int GetSystemCount(StorageSystemInformation sysInfo) {
            if (sysInfo == null) {
                return 0;
            }

            return sysInfo.TotalCount;
        }

        private PortableModel.StorageSystemRow MakeStorageSystemRow(BoundPlatformOSRow versionedModel, StoragePool pool) {
            if (versionedModel.PlatformModelRow.IsEmbedded()) {
                throw new SiteHardwareDeterminationException("Can't handle embedded platforms.");
            }

            // Clustered platforms get two controllers and others one; GetAlphabetLetter can name
            // no more than two.
            var numControllers = versionedModel.PlatformModelRow.IsClustered.Equals("yes") ? 2 : 1;
            var controllerNames = GenerateNewControllerNames(numControllers, pool);
            return Model.AddNewSystem(versionedModel.PlatformModelRow, controllerNames);
        }

        #region Helpers for NameGaldaLorStorageSystem

        private string[] GenerateNewControllerNames(int controllerCount, StoragePool pool) {
            var systemNumber = GetNextStorageSystemNumberForCurrentSite();

            // Every call takes the next number for the site, so names are the site name plus the
            // number: the second system at site "Lon" is "Lon2".
            var singleControllerName = String.Format("{0}{1}", CurrentSiteSolution.Site.Name, systemNumber);
            // The drive speed joins the name only for pool-dedicated systems at sites with more
            // than one pool, as in "LonFast2"; a medium pool throws here through NameDriveSpeed.
            if (pool != null && CurrentSiteSolution.Site.StoragePools.Count > 1) {
                singleControllerName = String.Format("{0}{1}{2}", CurrentSiteSolution.Site.Name, NameDriveSpeed(pool.DriveSpeed), systemNumber);
            }

            if (controllerCount == 1) {
                return new[] {singleControllerName};
            }

            // Two controllers get the suffixes a and b, for example "LonFast2a" and "LonFast2b".
            return Enumerable.Range(0, controllerCount).Select(i => singleControllerName + GetAlphabetLetter(i)).ToArray();
        }

        /// <summary>
        /// Slow is named Dense; medium and unknown speeds throw ArgumentOutOfRangeException.
        /// </summary>
        private static string NameDriveSpeed(RoughDriveSpeed speed) {
            switch (speed) {
                case RoughDriveSpeed.Fast:
                    return "Fast";
                case RoughDriveSpeed.Slow:
                    return "Dense";
                case RoughDriveSpeed.Medium:
                default:
                    throw new ArgumentOutOfRangeException("speed");
            }
        }

        private static char GetAlphabetLetter(int i) {
            switch (i) {
                case 0:
                    return 'a';
                case 1:
                    return 'b';
                default:
                    throw new ArgumentOutOfRangeException("i", "only two controllers per system supported");
            }
        }

        private int GetNextStorageSystemNumberForCurrentSite() {
            var site = CurrentSiteSolution.Site;

            if (systemNumberBySiteBasis.ContainsKey(site)) {
                // Increments and stores in one expression and returns the new value: 1 on first
                // use, then 2, 3 and so on.
                return systemNumberBySiteBasis[site] = systemNumberBySiteBasis[site] + 1;
            }

            return systemNumberBySiteBasis[site] = 1;
        }

        #endregion

        #region Nested type: DriveInformationForExport

        public class DriveInformationForExport {
            public DriveInformationForExport(RoughDriveSpeed driveSpeed) {
                // Fixed shelf and disk identifiers per speed; medium and unknown speeds throw
                // NotImplementedException, so pools with those speeds cannot be exported.
                switch (driveSpeed) {
                    case RoughDriveSpeed.Fast:
                        ShelfIdentifier = "DS14-Mk4-FC";
                        DiskIdentifier = "X291A";
                        return;
                    case RoughDriveSpeed.Slow:
                        ShelfIdentifier = "DS14-Mk2-AT";
                        DiskIdentifier = "X269A";
                        return;
                    case RoughDriveSpeed.Medium:
                        throw new NotImplementedException("Drive speed: medium.");
                    default:
                        throw new NotImplementedException("Unknown drive speed.");
                }
            }

            public string ShelfIdentifier { get; private set; }
            public string DiskIdentifier { get; private set; }
        }

        #endregion
    }
}
