/*
 * Abstract base for long-running work that can be cancelled. A runner such as
 * BackgroundAsupSectionLoader assigns TellsMeWhetherToCancel, and the derived class polls
 * WeShouldCancel at points of its own choosing.
 */
using System;

namespace com.galdalor.pelnevan.synergy.AsupWrangler
{
    /// <summary>
    /// This implements an interface, IWantToKnowWhetherToCancel, which provides
    /// a Func&lt;bool&gt; that tells whether it is intended that the work
    /// is to be cancelled.  It is up to the child class to actually
    /// check the Func, using WeShouldCancel, inside the long-lived operation.
    /// </summary>
    public abstract class WantsToKnowWhetherToCancel : IWantToKnowWhetherToCancel
    {
        #region IWantToKnowWhetherToCancel Members

        public Func<bool> TellsMeWhetherToCancel
        {
            get;
            set;
        }

        /// <summary>
        /// Cancellation is cooperative: nothing stops the work until the derived class calls this
        /// and acts on a true result.
        /// </summary>
        protected bool WeShouldCancel()
        {
            // TellsMeWhetherToCancel may be null, in which case
            // we take this as a blessing to carry on.
            return ((this.TellsMeWhetherToCancel != null)
                && (TellsMeWhetherToCancel()));
        }

        #endregion

    } // WantsToKnowWhetherToCancel
} // namespace
