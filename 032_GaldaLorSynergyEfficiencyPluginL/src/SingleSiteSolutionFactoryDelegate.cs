
using static com.galdalor.pelnevan.synergy.dbapi20.DataManagerBasics;

namespace GaldaLor.Synergy.EfficiencyPlugin.Logic
{
    /// <summary>
    /// Specifies a function to produce single system solution details for a given site and model hinter.
    /// </summary>
    public delegate GaldaLorSingleSystemSolutionDetails SingleSiteSolutionFactoryDelegate(Site singlePoolSite, GetsModelHint modelHinter);
}
