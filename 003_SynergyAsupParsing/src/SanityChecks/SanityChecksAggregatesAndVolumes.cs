/*
 * Holds the checks for aggregate and volume rows; each runs its steps on SUT and reports problems
 * through Fail. An aggregate needs a name and at least one RAID group, and each group needs at
 * least one disk. A volume needs a name and a containing aggregate id.
 */
using System;
using com.galdalor.pelnevan.synergy.ModelPortability;

namespace Synergy.AsupParsing.SanityChecks
{
    public class SanityChecksAggregates : SanityChecksOneAspect<PortableModel.AggregateRow>
    {
        public override void Check()
        {
            CheckAggregateName();
            CheckDiskMembership();
        }

        private void CheckAggregateName()
        {
            if (String.IsNullOrEmpty(SUT.Name)) {
                Fail("aggregate with no name");
            }
        }

        private void CheckDiskMembership()
        {
            // Counting while iterating lets one pass report each empty RAID group and also detect
            // an aggregate with no groups at all.
            int raidGroupCount = 0;
            foreach (PortableModel.RaidGroupRow raidGroupRow in SUT.GetRaidGroupRows()) {
                raidGroupCount++;
                int diskCount = 0;
                foreach (PortableModel.DiskDriveRow diskDriveRow in raidGroupRow.GetDiskDriveRows()) {
                    diskCount++;
                }
                // Fail is called once per empty RAID group, and the message holds only the
                // aggregate name.
                if (diskCount == 0) {
                    Fail("RAID group in aggregate {0} has no disks", SUT.Name);
                }
            }
            if (raidGroupCount == 0) {
                Fail("aggregate {0} has no RAID groups", SUT.Name);
            }
        }
    }

    public class SanityChecksVolumes : SanityChecksOneAspect<PortableModel.VolumeRow>
    {
        public override void Check()
        {
            CheckVolumeName();
            CheckVolumeParentAggregate();
        }

        private void CheckVolumeName()
        {
            if (String.IsNullOrEmpty(SUT.Name)) {
                Fail("volume with no name");
            }
        }

        private void CheckVolumeParentAggregate()
        {
            // Only a null id fails; whether the id matches an existing aggregate row is not tested
            // here.
            if (SUT.IsAggregateIdNull()) {
                Fail("volume {0} has no containing aggregate", SUT.Name);
            }
        }
    }
}
