/*
 * Event data that carries the found-bundle row a user picked, so that handlers can read it through
 * the read-only ChosenAsup property.
 */
using System;

namespace com.galdalor.pelnevan.synergy.AsupWrangler {
    public class AsupChosenEventArgs : EventArgs {
        private AsupSearchResults.FoundAsupRow chosenAsup;
        public AsupChosenEventArgs(AsupSearchResults.FoundAsupRow chosenAsup) {
            this.chosenAsup = chosenAsup;
        }
        public AsupSearchResults.FoundAsupRow ChosenAsup {
            get {
                return this.chosenAsup;
            }
        }
    }
}
