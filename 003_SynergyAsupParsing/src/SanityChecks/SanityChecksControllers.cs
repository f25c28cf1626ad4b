/*
 * Checks one controller row of the shared model and calls Fail when the controller has no
 * aggregates, no volumes or no disk drives.
 */
using com.galdalor.pelnevan.synergy.ModelPortability;

namespace Synergy.AsupParsing.SanityChecks
{
    public class SanityChecksControllers : SanityChecksOneAspect<PortableModel.ControllerRow>
    {
        /// <summary>
        /// Each check counts related rows of SUT and fails only on a count of zero, naming the
        /// controller in the message.
        /// </summary>
        public override void Check()
        {
            CheckAggregateCountForController();
            CheckVolumeCountForController();
            CheckDiskDriveCountForController();
        }

        private void CheckAggregateCountForController()
        {
            // A single aggregate is enough to pass; the contents of the aggregates are checked by
            // their own check class.
            if (SUT.GetAggregateRows().Length < 1) {
                Fail("no aggregates for controller {0}", SUT.Name);
            }
        }

        private void CheckVolumeCountForController()
        {
            // Controllers without volumes do exist, but they're likely to be 
            // our replicated lab test boxes which we don't really care about.
            if (SUT.GetVolumeRows().Length < 1) {
                Fail("no volumes for {0}", SUT.Name);
            }
        }

        private void CheckDiskDriveCountForController()
        {
            if (SUT.GetDiskDriveRows().Length < 1) {
                Fail("no disk drives for controller {0}", SUT.Name);
            }
        }
    }
}
