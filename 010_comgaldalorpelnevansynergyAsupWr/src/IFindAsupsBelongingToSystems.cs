/*
 * Contract for listing the reports a given system sent, with an optional per-row filter.
 */
using System;

namespace com.galdalor.pelnevan.synergy.AsupWrangler {
    public interface IFindAsupsBelongingToSystems {
        AsupSearchResults.FoundAsupDataTable FindAsupsByAsupSystemId(string sys_id);
        AsupSearchResults.FoundAsupDataTable FindAsupsByAsupSystemId(string sys_id, Func<AsupSearchResults.FoundAsupRow, bool> filter);
    }
}
