/*
 * Lets a caller plug in a callback that receives string messages.
 */
using System;

namespace com.galdalor.pelnevan.synergy.AsupWrangler {
    public interface IHaveASettableMessenger {
        Action<string> Messenger { get; set; }
    }
}
