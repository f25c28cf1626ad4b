// Stand-in for the ChartDataTableHelper utility shipped with Dundas Chart: shows a table of the
// series values under a chart area. The chart painter draws the table for every area marked here.
using Dundas.Charting.WinControl;

namespace Dundas.Charting.Utilities
{
    public class ChartDataTableHelper
    {
        private readonly Chart chart;

        public ChartDataTableHelper(Chart chart) { this.chart = chart; }

        /// <summary>Shows the data table under the named chart area.</summary>
        public void AddDataTable(string chartAreaName) { SetTable(chartAreaName, true); }

        /// <summary>Takes the data table off the named chart area.</summary>
        public void RemoveDataTable(string chartAreaName) { SetTable(chartAreaName, false); }

        private void SetTable(string chartAreaName, bool show)
        {
            chart.ChartAreas[chartAreaName].ShowDataTable = show;
            chart.Invalidate();
        }
    }
}
