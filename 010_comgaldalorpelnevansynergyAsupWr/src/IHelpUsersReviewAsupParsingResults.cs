/*
 * Holds the details of two parsed reports for side-by-side comparison, plus their parsing
 * messages, all of which the caller assigns.
 */
using System.Collections.Generic;
using Synergy.AsupParsing;

namespace com.galdalor.pelnevan.synergy.AsupWrangler {
    /// <summary>
    /// A pattern for displaying the details of specific ASUPs, and informing the user about differences between them,
    /// as well as issues discovered in the ASUPs during parsing.
    /// </summary>
    public interface IHelpUsersReviewAsupParsingResults {
        AsupDetails Asup1Details { get; set; }
        AsupDetails Asup2Details { get; set; }
        IEnumerable<AsupParsingMessage> Messages { get; set; }
        void Clear();
    }
}
