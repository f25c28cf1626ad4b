/*
 * Lets a caller supply a check that answers whether to cancel.
 */
using System;

namespace com.galdalor.pelnevan.synergy.AsupWrangler {
    public interface IWantToKnowWhetherToCancel {
        Func<bool> TellsMeWhetherToCancel { get; set; }
    }
}
