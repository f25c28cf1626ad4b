/*
 * Pairs an optional site basis with a platform model that GetModelHint returns for matching sites;
 * a null basis matches every site.
 */
using BoundPlatformOSRow = com.galdalor.pelnevan.synergy.dbapi20.DataManagerBasics.BoundPlatformOSRow;

namespace GaldaLor.Synergy.EfficiencyPlugin.Logic
{
    public class PlatformModelRequest
    {
        public SiteBasis? SiteBasis { get; set; }
        public BoundPlatformOSRow VersionedPlatform { get; set; }
    }
}
