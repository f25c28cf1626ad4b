/*
 * Holds the figures that describe a pool's hardware: per-drive statistics, drive counts by role,
 * and how many shelves those drives fill.
 */
using com.galdalor.pelnevan.synergy.dbapi20;
using static com.galdalor.pelnevan.synergy.dbapi20.DataManagerBasics;
using com.galdalor.pelnevan.synergy.ModelPortability;

namespace GaldaLor.Synergy.EfficiencyPlugin.Logic {
    public struct DriveVitalStatistics {
        public readonly decimal MarketingCapacity_GB; // From a host OS perspective, if no other overheads are involved.
        public readonly decimal YieldAfterAllPerDiskOverheads_GiB; // Useable capacity on a __per disk__ basis that shows GaldaLor platform per disk overheads.
        public readonly RoughDriveSpeed DriveSpeed;

        public DriveVitalStatistics(decimal marketingCapacity_GB, decimal yield_GiB, RoughDriveSpeed driveSpeed) {
            this.MarketingCapacity_GB = marketingCapacity_GB;
            this.YieldAfterAllPerDiskOverheads_GiB = yield_GiB;
            this.DriveSpeed = driveSpeed;
        }
    }

    public class DriveInformation {
        public DriveInformation(DriveVitalStatistics vitals) {
            DriveVitalStatistics = vitals;
        }

        /// <summary>
        /// Spare and dedicated counts start at zero and are set separately by callers.
        /// </summary>
        public DriveInformation(DriveVitalStatistics vitals, int dataCount, int parityCount)
            : this(vitals) {
            SetDataAndParityCounts(dataCount, parityCount);
        }

        public DriveVitalStatistics DriveVitalStatistics { get; private set; }

        public int SpareCount { get; set; }

        // Value > 0 indicates number of DEDICATED diesk, which are ROOT diesk for GaldaLor
        public int DedicatedCount { get; set; }

        // GaldaLor uses Parity on ROOT data aggregates only.
        public int ParityCount { get; private set; }

        // Which, in generic terms, consumer/application can read this disk's contents.
        public int DataCount { get; private set; }

        /// <summary>
        /// Every role counts once; for example, 10 data, 2 parity, 3 dedicated and 2 spare drives
        /// give a TotalCount of 17.
        /// </summary>
        public int TotalCount { get { return SpareCount + DedicatedCount + ParityCount + DataCount; } }

        /// <summary>
        /// Excludes spares, so with the same counts LiveCount is 15; spare sizing in the
        /// single-system path is based on this value.
        /// </summary>
        public int LiveCount { get { return ParityCount + DataCount + DedicatedCount; } }

        /// <summary>
        /// Data and parity are only set together, here or through the constructor.
        /// </summary>
        public void SetDataAndParityCounts(int dataCount, int parityCount) {
            DataCount = dataCount;
            ParityCount = parityCount;
        }
    }

    /// <summary>
    /// TotalCount here counts shelves, not drives. DrivesPerShelf times TotalCount gives the slots,
    /// which the single-system path fills completely by padding with spares.
    /// </summary>
    public class ShelfInformation {
        public DriveVitalStatistics DriveVitalStatistics { get; set; }
        public int DrivesPerShelf { get; set; }
        public int TotalCount { get; set; }
    }

}
