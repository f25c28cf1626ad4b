/*
 * Static helpers for Dundas chart series: x-axis year labels read once from a comma-separated
 * resource, drive counts filtered by speed, styled 100% stacked series, and per-vendor drive
 * summaries pulled from the engine for a single year.
 */
using System;
using System.Collections.Generic;
using GaldaLor.Synergy.EfficiencyPlugin.Interface.Properties;
using Dundas.Charting.WinControl;
using GaldaLor.Synergy.EfficiencyPlugin.Logic;
using System.Drawing;

namespace GaldaLor.Synergy.EfficiencyPlugin.Interface.Workbench.Graphs.Controls
{
    public static class ChartHelper
    {
        static ChartHelper()
        {
            YearAxisLabels = Resources.FourYearAxisLabels.Split(',');
        }

        public static string[] YearAxisLabels { get; private set; }

        public static void SetXAxisLabelsByYear(Series series)
        {
            // Labels only the first four points, so the series needs at least four points and the
            // resource at least four comma-separated entries, or the indexing throws.
            for (int i = 0; i < 4; ++i)
            {
                series.Points[i].AxisLabel = YearAxisLabels[i];
            }
        }

        public static int CountDrivesOfSpeed(RoughDriveSpeed speed, IEnumerable<DriveInformation> allDriveInfo)
        {
            int numDrivesForSpeed = 0;
            foreach (DriveInformation driveInfo in allDriveInfo)
            {
                if (driveInfo.DriveVitalStatistics.DriveSpeed == speed)
                {
                    // Adds TotalCount rather than counting entries: two matching entries with
                    // counts 3 and 5 give 8, and no match gives 0.
                    numDrivesForSpeed += driveInfo.TotalCount;
                }
            }
            return numDrivesForSpeed;
        }

        public static Series MakeStackedColumnSeries(string seriesName, string groupName)
        {
            Series s = new Series(seriesName);
            s.Type = SeriesChartType.StackedBar100;  // So that each bar adds up to 100% and fits on screen.
            if (groupName != null)
            {
                // Series that share a StackedGroupName stack together; a null group leaves the
                // attribute unset.
                s["StackedGroupName"] = groupName;
            }
            s.BorderWidth = 1;
            s.BorderColor = Color.Black;
            s.BorderStyle = ChartDashStyle.Solid;
            return s;
        }

        public static IEnumerable<DriveInformation> SumDriveInformationForVendorForYear(EfficiencyEngine engine, IVendor vendor, int year)
        {
            ResultsForYearForVendor results = engine.GetResultsForVendorForYear(vendor, year);
            return results.SummarizeDriveInformation();
        }
    }
}
