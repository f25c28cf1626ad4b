/*
 * Names a storage system model and how many units of it a solution uses, with an optional Tag
 * object; the single-system path stores the bound model row there.
 */
using com.galdalor.pelnevan.synergy.dbapi20;
using static com.galdalor.pelnevan.synergy.dbapi20.DataManagerBasics;
using com.galdalor.pelnevan.synergy.ModelPortability;

namespace GaldaLor.Synergy.EfficiencyPlugin.Logic {
    public class StorageSystemInformation {
        public StorageSystemInformation(string model, int count, object tag) {
            ModelName = model;
            TotalCount = count;
            Tag = tag;
        }

        public StorageSystemInformation(string model, int count) : this(model, count, null) { }

        /// <summary>
        /// Empty name and zero count, which the site summaries treat as no system.
        /// </summary>
        public StorageSystemInformation() : this(string.Empty, 0, null) { }

        public int TotalCount { get; set; }

        public string ModelName { get; set; }

        public object Tag { get; set; }
    }
}
