/*
 * Query-based system search that yields each match as string key-value pairs.
 */
using System.Collections.Generic;

namespace com.galdalor.pelnevan.synergy.AsupWrangler {
    public interface IFindSystems: IHaveASettableMessenger, IWantToKnowWhetherToCancel {
        IEnumerable<Dictionary<string, string>> Search(string query);
    }
}
