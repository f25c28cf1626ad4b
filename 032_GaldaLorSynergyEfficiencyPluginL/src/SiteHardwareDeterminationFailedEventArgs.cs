/*
 * Carries the SiteHardwareDeterminationException caught during a results calculation to the
 * engine's SiteHardwareDeterminationFailed subscribers; that vendor and year then has null
 * results.
 */
using System;

namespace GaldaLor.Synergy.EfficiencyPlugin.Logic
{
    public class SiteHardwareDeterminationFailedEventArgs : EventArgs
    {
        public SiteHardwareDeterminationFailedEventArgs(SiteHardwareDeterminationException ex)
        {
            Exception = ex;
        }

        public SiteHardwareDeterminationException Exception { get; private set; }
    }
}
