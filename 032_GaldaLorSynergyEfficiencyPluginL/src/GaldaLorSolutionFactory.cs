/*
 * Yields one site solution per site of the allocator, built lazily as the sequence is read, so
 * each enumeration runs the hardware search again.
 */
using System.Collections.Generic;
using com.galdalor.pelnevan.synergy.dbapi20;
using static com.galdalor.pelnevan.synergy.dbapi20.DataManagerBasics;

namespace GaldaLor.Synergy.EfficiencyPlugin.Logic {
    public class GaldaLorSolutionFactory : IDeterminesSiteHardware {

        public IEnumerable<ISiteHardware> DetermineSiteHardwareToMeetCapacityRequirements(SiteAndPoolAllocator allocator, GetsModelHint modelHinter) {
            foreach (var site in allocator.Sites)
                yield return new GaldaLorSiteSolution(site, modelHinter);
        }
    }
}
