/*
 * Holds the options for loading report sections: the found report, forced re-indexing and the
 * sections to skip or load, defaulting to no re-index and SkipUsualSuspects.
 */
using System.Collections.Generic;

namespace com.galdalor.pelnevan.synergy.AsupWrangler {
	public class SectionLoadOptions {
		public SectionLoadOptions() {
			ForceReIndex = false;
			SkipOptions = SectionSkipOptions.SkipUsualSuspects;
		}

		public SectionLoadOptions(AsupSearchResults.FoundAsupRow asup)
			: this() {
			this.Asup = asup;
		}

		public AsupSearchResults.FoundAsupRow Asup { get; set; }
		public bool ForceReIndex { get; set; }
		public SectionSkipOptions SkipOptions { get; set; }
		public IEnumerable<string> SpecifiedSections { get; set; }
	}
}
