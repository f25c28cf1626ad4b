/*
 * Finds the types returned by FindSubTypesOf for ISeriesFactory's assembly that carry
 * AutomaticAttribute directly, not by inheritance, and creates one instance of each through its
 * public parameterless constructor. The query is lazy, so every enumeration creates fresh
 * instances.
 */
#region Using Directives

using System;
using System.Collections.Generic;
using System.Linq;
using GaldaLor.Synergy.EfficiencyPlugin.Reporting;
using GaldaLor.Synergy.EfficiencyPlugin.Logic.Reports.Specific;

#endregion

namespace GaldaLor.Synergy.EfficiencyPlugin.Logic
{
    public static class SeriesFactoryFinder
    {
        public static IEnumerable<ISeriesFactory> FindAutomaticSeriesFactories()
        {
            var seriesFactoryTypes = ReflectionHelper.FindSubTypesOf<ISeriesFactory>(typeof(ISeriesFactory).Assembly);
            var query = from t in seriesFactoryTypes
                select new {t, atts = t.GetCustomAttributes(typeof(AutomaticAttribute), false)};
            query = from a in query
                where a.atts.Count() > 0
                select a;
            var q2 = from a in query
                     select Activator.CreateInstance(a.t) as ISeriesFactory;
            return q2;
        }
    }
}
