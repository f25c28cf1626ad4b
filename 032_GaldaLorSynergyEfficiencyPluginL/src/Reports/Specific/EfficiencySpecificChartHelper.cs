/*
 * Extension that adds every series a factory builds from the engine to a chart, then lets
 * ChartHelper adjust the chart areas.
 */
using Dundas.Charting.WinControl;
using GaldaLor.Synergy.EfficiencyPlugin.Reporting;

namespace GaldaLor.Synergy.EfficiencyPlugin.Logic.Reports.Specific
{
  public static class EfficiencySpecificChartHelper
  {
    public static void LoadViaSeriesFactory(this Chart chart, ISeriesFactory factory,EfficiencyEngine engine)
    {
      foreach (var seriesDefinition in factory.GetSeries(engine))
        chart.Series.Add(seriesDefinition.CreateSeries());
      ChartHelper.FixChartAreas(chart);
    }
  }
}
