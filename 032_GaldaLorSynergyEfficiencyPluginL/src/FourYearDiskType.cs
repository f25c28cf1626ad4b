/*
 * Yields one series per vendor and drive speed, each holding the number of drives of that speed in
 * use in each year.
 */
#region Using Directives

using System.Collections.Generic;
using System.Linq;
using GaldaLor.Synergy.EfficiencyPlugin.Reporting;
using GaldaLor.Synergy.EfficiencyPlugin.Logic.Reports.Specific;

#endregion

namespace GaldaLor.Synergy.EfficiencyPlugin.Logic
{
    /// <summary>
    /// AutomaticAttribute makes SeriesFactoryFinder pick up this factory, so it gets a chart slide
    /// in the presentation.
    /// </summary>
    [AutoTestAttribute]
    [AutomaticAttribute]
    public class FourYearDiskType : AbstractFourYearSeriesFactory
    {
        public FourYearDiskType()
            : base("Drives by Year", "Drives in use in each year")
        {
        }

        public override IEnumerable<SeriesDefinition> GetSeries(EfficiencyEngine engine)
        {
            RoughDriveSpeed[] speeds = { RoughDriveSpeed.Fast, RoughDriveSpeed.Medium, RoughDriveSpeed.Slow };
            // Pairs every vendor with the three speeds, so two vendors give six candidate series
            // in vendor order.
            var vendorFromTypes = from vendor in engine.Vendors
                                  from speed in speeds
                                  select new
                                  {
                                      vendor,
                                      speed
                                  };
            var vendorFromTypeSeries = from a in vendorFromTypes
                select new
                           {
                               a,
                               series = MakeSeriesDefinition(engine, a.vendor, a.speed)
                           };
            // Keeps only series with drives in the last year. Last forces the lazy points, which
            // are computed again when the series is read later.
            var series = from a in vendorFromTypeSeries
                where a.series.Points.Last() > 0
                select a.series;
            return series;
        }

        private SeriesDefinition MakeSeriesDefinition(EfficiencyEngine engine, IVendor vendor, RoughDriveSpeed speed)
        {
            return new SeriesDefinition
                       {
                           Name = string.Format("{0} {1}", vendor.Name, speed),
                           Group = vendor.Name,
                           Labels = Labels,
                           Points = Years.Select(year =>
                                                 (from driveInfo in engine.GetResultsForVendorForYear(vendor, year).SummarizeDriveInformation()
                                                  where driveInfo.DriveVitalStatistics.DriveSpeed == speed
                                                  select (decimal) driveInfo.TotalCount).Sum()),
                       };
        }
    }
}
