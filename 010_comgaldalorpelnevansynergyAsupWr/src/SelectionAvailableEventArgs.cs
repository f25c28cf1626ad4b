/*
 * Carries a chosen report row to event handlers; Available is true whenever the row passed in is
 * not null.
 */
using System;
namespace com.galdalor.pelnevan.synergy.AsupWrangler
{
    public class SelectionAvailableEventArgs: EventArgs
    {
        public SelectionAvailableEventArgs(AsupSearchResults.FoundAsupRow selectedAsup)
        {
            SelectedAsup = selectedAsup;   
        }

        public Boolean Available { get { return SelectedAsup != null; } }

        public AsupSearchResults.FoundAsupRow SelectedAsup { get; private set; }
    }
}
