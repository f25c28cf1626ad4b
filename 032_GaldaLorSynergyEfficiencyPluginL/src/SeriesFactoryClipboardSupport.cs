/*
 * Formats a series factory's data as tab-separated lines that paste into a spreadsheet as a grid.
 * The extension method creates an ExcelClipboardTextBuilder, whose constructor writes all the text
 * at once, and returns that text. The output is a Name line and a Title line, then a label row,
 * then one row per series.
 */
#region Using Directives

using System.Linq;
using System.Text;
using GaldaLor.Synergy.EfficiencyPlugin.Reporting;
using GaldaLor.Synergy.EfficiencyPlugin.Logic.Reports.Specific;

#endregion

namespace GaldaLor.Synergy.EfficiencyPlugin.Logic
{
    public static class SeriesFactoryClipboardSupport
    {
        public static string GetClipboardTextForExcel(this ISeriesFactory graph, EfficiencyEngine engine)
        {
            return new ExcelClipboardTextBuilder(graph, engine).ToString();
        }

        public class ExcelClipboardTextBuilder
        {
            private StringBuilder sb;
            private ISeriesFactory graph;
            private EfficiencyEngine engine;

            public ExcelClipboardTextBuilder(ISeriesFactory graph, EfficiencyEngine engine)
            {
                sb = new StringBuilder();
                this.graph = graph;
                this.engine = engine;
                BuildClipboardText();
            }

            public override string ToString()
            {
                return sb.ToString();
            }

            private void BuildClipboardText()
            {
                AppendRowsForGraphInformation();
                AppendRowsForLabelsAndPoints();
            }

            private void AppendRowsForGraphInformation()
            {
                AppendFormattedLine("Name:\t{0}", graph.Name);
                AppendFormattedLine("Title:\t{0}", graph.Title);
            }

            private void AppendRowsForLabelsAndPoints()
            {
                var series = graph.GetSeries(engine);
                // The first series supplies the column labels; an empty series sequence makes
                // First throw InvalidOperationException.
                var seriesWithLabels = series.Take(1).First();

                AppendSeriesLabelsRow(seriesWithLabels);

                series.ForEach(AppendSeriesRow);
            }

            private void AppendSeriesLabelsRow(SeriesDefinition series)
            {
                // The leading tab plus the tab before each label leave two empty cells, so labels
                // line up above the points that follow the name and group; labels Y1 and Y2 give
                // "\t\tY1\tY2".
                sb.Append("\t");
                foreach (var s in series.Labels)
                {
                    sb.AppendFormat("\t{0}", s);
                }
                sb.AppendLine();
            }

            private void AppendSeriesRow(SeriesDefinition series)
            {
                sb.AppendFormat("{0}\t{1}", series.Name, series.Group);
                foreach (var p in series.Points)
                {
                    // n0 writes each point as a whole number with group separators, so 1234.6
                    // becomes 1,235 in an English culture.
                    sb.AppendFormat("\t{0:n0}", p);
                }
                sb.AppendLine();
            }

            private void AppendFormattedLine(string format, params object[] args)
            {
                sb.AppendLine(string.Format(format, args));
            }
        }
    }
}
