/*
 * Holds one sized disk need for a workload at one site, together with the drive speed and RAID
 * type a pool must offer. Mirror and slice copies are built from an existing requirement and keep
 * its workload and RAID type. PoolMatchesMyExpectations tests a pool's speed and RAID type against
 * these expectations.
 */
using System;

namespace GaldaLor.Synergy.EfficiencyPlugin.Logic
{
    public class DerivedMediaRequirement
    {
        public DerivedMediaRequirement(IAtomicWorkload atomicWorkload, MediaRequirementSize_GiB size_GiB)
        {
            AtomicWorkload = atomicWorkload;
            Size_GiB = size_GiB;
        }
        public SiteBasis SiteBasis { get; set; }        
        public MediaRequirementSize_GiB Size_GiB { get; set; }
        public IAtomicWorkload AtomicWorkload { get; private set; }        
        public RoughDriveSpeed ExpectedDriveSpeed { get; set; }
        public RoughRaidType ExpectedRaidType { get; set; }

        public static SiteBasis SiteBasisForMirror(SiteBasis initialSiteBasis)
        {
            // Only primary sites have mirrors. Recovery sites throw ArgumentOutOfRangeException,
            // so calling CloneForMirror on a mirror fails.
            switch (initialSiteBasis)
            {
                case SiteBasis.Backup:
                    return SiteBasis.BackupRecovery;
                case SiteBasis.Production:
                    return SiteBasis.ProductionRecovery;
                default:
                    var message = String.Format("Cannot determine mirror for site basis {0}", initialSiteBasis);
                    throw new ArgumentOutOfRangeException("initialSiteBasis", message);
            }
        }

        public override string ToString()
        {
            return String.Format("* {0}GB on {1} disks with {2} redundancy at site={3} for workload={4}",
                Size_GiB, ExpectedDriveSpeed, ExpectedRaidType, this.SiteBasis, this.AtomicWorkload);
        }

        public DerivedMediaRequirement CloneForMirror(bool matchPerformance)
        {
            // The mirror keeps the same Size_GiB value and RAID type; only the site and possibly
            // the speed change.
            DerivedMediaRequirement requirement = new DerivedMediaRequirement(AtomicWorkload, Size_GiB);
            requirement.SiteBasis = SiteBasisForMirror(SiteBasis);
            if (matchPerformance)
            {
                requirement.ExpectedDriveSpeed = this.ExpectedDriveSpeed;
            }
            else
            {
                requirement.ExpectedDriveSpeed = RoughDriveSpeed.Slow;
            }
            requirement.ExpectedRaidType = this.ExpectedRaidType;
            return requirement;
        }

        public bool PoolMatchesMyExpectations(StoragePool pool)
        {
            // Site basis is not part of this check.
            return
                pool.DriveSpeed == ExpectedDriveSpeed
                && pool.RaidType == ExpectedRaidType;
        }

        public DerivedMediaRequirement SlicedBy(int thisManyWays)
        {
            // Divides the size into equal shares, one per way, and carries over speed, RAID type
            // and site.
            var slicedSize = Size_GiB / thisManyWays;
            var slicedRequirement = new DerivedMediaRequirement(AtomicWorkload, slicedSize);
            slicedRequirement.ExpectedDriveSpeed = this.ExpectedDriveSpeed;
            slicedRequirement.ExpectedRaidType = this.ExpectedRaidType;
            slicedRequirement.SiteBasis = this.SiteBasis;
            return slicedRequirement;
        }
    }
}
