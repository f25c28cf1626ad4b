/*
 * Turns a name, stack group, values and axis labels into one Dundas series, by default a stacked
 * column. Points and labels are read in step, and the series stops at the shorter of the two.
 */
using System;
using System.Collections.Generic;
using Dundas.Charting.WinControl;

namespace GaldaLor.Synergy.EfficiencyPlugin.Reporting
{
	/// <summary>
	/// Data object representing a series.
	/// Modify this object to make changes to the chart.
	/// Then call CreateSeries() to make a chart series that satisfies the definition.
	/// </summary>
	/// <remarks>
	/// Change the definition here instead of modifying directly the Dundas.Charting.WinControl.Series object.
	/// This makes the intent of the code more clear (this file is the "master definition").
	/// It also makes it easier to rip things out and re-test if we decide to change our chart implementation.
	/// </remarks>
	public class SeriesDefinition
	{
		public string Name
		{
			get;
			set;
		}

		public string Group
		{
			get;
			set;
		}

		public IEnumerable<decimal> Points
		{
			get;
			set;
		}

		public IEnumerable<string> Labels
		{
			get;
			set;
		}

		public Func<Series> SeriesFactory
		{
			get;
			set;
		}

		public Series CreateSeries()
		{
            Func<Series> defaultSeriesFactory = () => new Series(Name).MakeStacked(Group);
            // A custom factory replaces the default entirely, so Name, Group and the stacked
            // styling apply only if that factory sets them.
            var seriesFactory = SeriesFactory ?? defaultSeriesFactory;
            Series series = seriesFactory();
			var pointsEnumerator = Points.GetEnumerator();
			var labelsEnumerator = Labels.GetEnumerator();
			var index = 0;
			while (pointsEnumerator.MoveNext() && labelsEnumerator.MoveNext())
			{
				series.Points.AddY(pointsEnumerator.Current);
				// index tracks the point just added, so with values 5 and 7 and labels Q1 and Q2,
				// point 0 gets Q1 and point 1 gets Q2. Points and Labels must both be set.
				series.Points[index].AxisLabel = labelsEnumerator.Current;
				index++;
			}
			return series;
		}


	}
}
