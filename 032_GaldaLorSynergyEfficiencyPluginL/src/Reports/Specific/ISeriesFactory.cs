using System.Collections.Generic;
using System.Linq;
using GaldaLor.Synergy.EfficiencyPlugin.Reporting;

namespace GaldaLor.Synergy.EfficiencyPlugin.Logic.Reports.Specific
{
    /// <summary>
    /// A factory that can create reportable chart series.
    /// </summary>
    public interface ISeriesFactory
    {
        /// <summary>
        /// The name of this factory.
        /// </summary>
        string Name { get; }

        /// <summary>
        /// The title of charts that will be made from the given factory.
        /// </summary>
        string Title { get; }

        /// <summary>
        /// Creates series for a given engine.
        /// </summary>
        IEnumerable<SeriesDefinition> GetSeries(EfficiencyEngine engine);
    }
}
