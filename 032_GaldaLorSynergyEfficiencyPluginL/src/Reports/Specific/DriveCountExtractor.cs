/*
 * Pairs a label with a function that reads one kind of drive count from a DriveInformation, so
 * callers can loop over a list of extractors instead of naming each count in turn.
 */
using System.Collections.Generic;
using System.Linq;

namespace GaldaLor.Synergy.EfficiencyPlugin.Logic.Reports.Specific
{
    /// <summary>
    /// A POCO class that is given a name and a method that operates on a 
    /// drive information instance to produce a single decimal (which corresponds 
    /// to the count).  This lets us systematically extract types of drive counts 
    /// from DriveInformation instances.
    /// </summary>
    public class DriveCountExtractor
    {
        public DriveCountExtractor (string name, DriveCountExtractorMethod method)
        {
            this.Name = name;
            this.Method = method;
        }

        /// <summary>
        /// Our method signature.  Takes a DriveInformation and returns a count.
        /// </summary>
        public delegate decimal DriveCountExtractorMethod(DriveInformation info);

        /// <summary>
        /// Builds a new list on every read, so a caller may change the returned list without
        /// affecting other callers. The order is always Data, Parity, Spare, Dedicated.
        /// </summary>
        static public List<DriveCountExtractor> DefaultExtractors
        {
            get
            {
                return new List<DriveCountExtractor> { 
                    new DriveCountExtractor ("Data", info => info.DataCount), 
                    new DriveCountExtractor ("Parity", info => info.ParityCount),
			        new DriveCountExtractor ("Spare", info => info.SpareCount),
			        new DriveCountExtractor ("Dedicated", info => info.DedicatedCount)
                };
            }
        }
        
        public string Name { get; set; }
        public DriveCountExtractorMethod Method { get; set; }
    }

}
