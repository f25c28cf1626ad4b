/*
 * Thrown when no single storage system model can hold a site's pools; the site solution catches it
 * to switch to several systems.
 */
using System;
using System.Runtime.Serialization;

namespace GaldaLor.Synergy.EfficiencyPlugin.Logic {
    [Serializable]
    public class SiteHardwareDeterminationException : Exception {
        public SiteHardwareDeterminationException() { }
        public SiteHardwareDeterminationException(string message) : base(message) { }
        public SiteHardwareDeterminationException(string message, Exception inner) : base(message, inner) { }
        /// <summary>
        /// Lets the runtime rebuild the exception during deserialization.
        /// </summary>
        protected SiteHardwareDeterminationException(
          SerializationInfo info,
          StreamingContext context)
            : base(info, context) { }
    }
}
