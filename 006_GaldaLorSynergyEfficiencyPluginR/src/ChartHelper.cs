/*
 * Extension helpers for Dundas charts that make series into black-bordered stacked columns, apply
 * a fixed brand palette in series order, rebuild chart areas from the area names the series
 * reference, and render a chart onto a bitmap. FixChartAreas calls ChooseAxisLabelFormat, so the
 * series and their points must be in place before it runs.
 */
using System;
using System.Linq;
using System.Collections.Generic;
using System.Drawing;
using Dundas.Charting.WinControl;

namespace GaldaLor.Synergy.EfficiencyPlugin.Reporting
{
	public static class ChartHelper
	{
		public static Series MakeStacked(this Series series, string groupName)
		{
			series.Type = SeriesChartType.StackedColumn;
			// A null group leaves StackedGroupName unset, and series given the same name are
			// stacked together.
			if (groupName != null) {
				series["StackedGroupName"] = groupName;
			}
			series.BorderWidth = 1;
			series.BorderColor = Color.Black;
			series.BorderStyle = ChartDashStyle.Solid;
			return series;
		}

		public static Bitmap RenderBitmap(this Chart chart, Size size)
		{
			// The caller owns the returned bitmap and must dispose it.
			var bitmap = new Bitmap(size.Width, size.Height);
			using (var g = Graphics.FromImage(bitmap))
			{
				chart.Printing.PrintPaint(g, new Rectangle(0, 0, size.Width, size.Height));
			}
			return bitmap;
		}

		public static IEnumerable<Color> YieldGaldaLorColors()
		{
			yield return Color.FromArgb(0x00, 0x67, 0xc5); //blue
			yield return Color.FromArgb(0x61, 0x63, 0x65); //gray
			yield return Color.FromArgb(0xB2, 0xB4, 0xB3); //lt gray

			yield return Color.FromArgb(0x00, 0x9F, 0xDA); //lt blue
			yield return Color.FromArgb(0x58, 0xA6, 0x18); //green
			yield return Color.FromArgb(0xF9, 0x46, 0x1C); //orange

			yield return Color.FromArgb(0x61, 0x4D, 0x7D); //purple
			yield return Color.FromArgb(0x65, 0x55, 0x1c); //brown
			yield return Color.FromArgb(0x9e, 0x30, 0x39); //red
		}

		public static void ApplyGaldaLorColors(this SeriesCollection seriesCollection)
		{
			// Colours are assigned by position, and with more than nine series the extra ones keep
			// their existing colour.
			var seriesEnum = seriesCollection.GetEnumerator();
			var colorsEnum = YieldGaldaLorColors().GetEnumerator();
			//Iterate until either enumerator is exhausted.
			while (seriesEnum.MoveNext() && colorsEnum.MoveNext())
			{
				((Series)seriesEnum.Current).Color = colorsEnum.Current;
			}
		}

		public static void FixChartAreas(this Chart chart)
		{
			// Existing areas are discarded and one area is created per distinct name used by the
			// series, each with the same Y-axis format derived from all series combined.
			chart.ChartAreas.Clear();
			var chartAreaNames = chart.Series.Cast<Series>().Select(s => s.ChartArea).Distinct();
			foreach (var chartAreaName in chartAreaNames)
			{
				var chartArea = new ChartArea() { Name = chartAreaName };
				chartArea.AxisY.LabelStyle.Format = ChooseAxisLabelFormat(chart);
				chart.ChartAreas.Add(chartArea);
			}
		}

		public static string ChooseAxisLabelFormat(Chart chart)
		{
			IEnumerable<decimal> yValuesToMaxWith = chart.Series.Cast<Series>()
				.SelectMany<Series, DataPoint>(s => s.Points.Cast<DataPoint>()) //for each Point in each Series...
					.Select<DataPoint, decimal>(p => (decimal)p.YValues.Max()); //take the max Y value from the Point.
			// Needs at least one data point, since Max over an empty sequence has no value to
			// return.
			return ChooseAxisLabelFormatGivenMaximumValue(yValuesToMaxWith.Max());
		}

		/// <summary>
		/// Each comma before the decimal point divides by 1000, so 2,500,000 shows as 2.50M. The
		/// tests are strict, so exactly 1,000,000 still uses the plain format and shows as
		/// 1,000,000.
		/// </summary>
		public static string ChooseAxisLabelFormatGivenMaximumValue(decimal max)
		{
			if (max > 1000000000)
			{ //Over a billion
				return "0,,,.00B"; //Format in billions (B) with 2 decimal places (.00).
			}
			if (max > 1000000)
			{ //Over a million 
				return "0,,.00M"; //Format in millions (M) with 2 decimal places (.00).
			}
			return "#,##0"; //Use thousands separator (,).
		}

		/// <summary>
		/// An item of another type fails the cast only when enumeration reaches it.
		/// </summary>
		public static IEnumerable<TResult> Cast<TResult>(this CustomLabelsCollection source)
		{
			foreach(object item in source) {
				yield return (TResult)item;
			}
		}
	}
}
