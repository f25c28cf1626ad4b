// Stand-in for Dundas Chart for Windows Forms: a plain painter for a chart. Titles and legend go
// to their docking side, chart areas share the rest in a grid; each area draws its series as
// columns or bars (stacked by "StackedGroupName"), stacked areas, or a doughnut, with a value axis,
// category labels and, when a ChartDataTableHelper asked for it, a table of the values below.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Linq;

namespace Dundas.Charting.WinControl
{
    internal class ChartPainter
    {
        private static readonly Color[] BasePalette =
        {
            Color.FromArgb(65, 140, 240), Color.FromArgb(252, 180, 65), Color.FromArgb(224, 64, 10),
            Color.FromArgb(5, 100, 146), Color.FromArgb(191, 191, 191), Color.FromArgb(26, 59, 105),
            Color.FromArgb(255, 227, 130), Color.FromArgb(18, 156, 221), Color.FromArgb(202, 107, 75),
            Color.FromArgb(0, 92, 219), Color.FromArgb(243, 210, 136), Color.FromArgb(80, 99, 129),
        };

        private readonly Chart chart;
        private readonly Font font;
        /// <summary>When set, receives the outline of every point drawn (for tooltips).</summary>
        internal List<KeyValuePair<GraphicsPath, DataPoint>> Drawn;

        private void Record(GraphicsPath outline, DataPoint p)
        {
            if (Drawn != null) Drawn.Add(new KeyValuePair<GraphicsPath, DataPoint>((GraphicsPath)outline.Clone(), p));
        }

        private void Record(RectangleF r, DataPoint p)
        {
            if (Drawn == null) return;
            var path = new GraphicsPath();
            path.AddRectangle(r);
            Drawn.Add(new KeyValuePair<GraphicsPath, DataPoint>(path, p));
        }

        public ChartPainter(Chart chart)
        {
            this.chart = chart;
            font = chart.Font ?? SystemFonts.DefaultFont;
        }

        private Color PaletteColor(int index)
        {
            // Every named palette uses this same fixed set of twelve colours. SemiTransparent only
            // lowers the alpha to 170. In Dundas Chart, each ChartColorPalette value has its own
            // set of colours.
            Color[] colors = chart.PaletteCustomColors != null && chart.PaletteCustomColors.Length > 0 ? chart.PaletteCustomColors : BasePalette;
            Color c = colors[index % colors.Length];
            return chart.Palette == ChartColorPalette.SemiTransparent ? Color.FromArgb(170, c) : c;
        }

        private Color SeriesColor(Series s) { return s.Color.IsEmpty ? PaletteColor(chart.Series.IndexOf(s)) : s.Color; }

        private static string FormatValue(double v, string format)
        {
            try { return string.IsNullOrEmpty(format) ? v.ToString("#,##0.##") : v.ToString(format); }
            catch (FormatException) { return v.ToString("#,##0.##"); }
        }

        public void Paint(Graphics g, Rectangle bounds)
        {
            if (bounds.Width < 2 || bounds.Height < 2) return;
            g.SmoothingMode = SmoothingMode.AntiAlias;
            var state = g.Save();
            g.SetClip(bounds);
            // Only a plain BackColor fill and border line are painted here. The chart's
            // BackGradientEndColor and BorderSkin are ignored, whereas Dundas Chart paints
            // background gradients and border skins.
            if (chart.BackColor.A > 0)
                using (var back = new SolidBrush(chart.BackColor)) g.FillRectangle(back, bounds);
            if (!chart.BorderLineColor.IsEmpty)
                using (var pen = new Pen(chart.BorderLineColor)) g.DrawRectangle(pen, bounds.X, bounds.Y, bounds.Width - 1, bounds.Height - 1);

            RectangleF rest = RectangleF.Inflate(bounds, -4, -4);

            // Titles of the whole chart (not docked to an area) take their side first.
            foreach (Title t in chart.Titles)
                if (string.IsNullOrEmpty(t.DockToChartArea) || !chart.ChartAreas.Any(a => a.Name == t.DockToChartArea))
                    rest = DrawTitle(g, t, rest);

            // Only the first enabled legend is drawn, and it lists every series of the chart.
            // Dundas Chart draws each enabled legend in its Legends collection.
            Legend legend = chart.Legends.FirstOrDefault(l => l.Enabled);
            if (legend != null) rest = DrawLegend(g, legend, rest);

            var areas = chart.ChartAreas.ToList();
            if (areas.Count == 0)
            {
                g.Restore(state);
                return;
            }
            int cols = (int)Math.Ceiling(Math.Sqrt(areas.Count));
            int rows = (int)Math.Ceiling(areas.Count / (double)cols);
            float cw = rest.Width / cols, ch = rest.Height / rows;
            for (int i = 0; i < areas.Count; i++)
            {
                var cell = new RectangleF(rest.X + (i % cols) * cw, rest.Y + (i / cols) * ch, cw, ch);
                foreach (Title t in chart.Titles)
                    if (t.DockToChartArea == areas[i].Name) cell = DrawTitle(g, t, cell);
                DrawArea(g, areas[i], cell, SeriesOf(areas[i], areas));
            }
            g.Restore(state);
        }

        private List<Series> SeriesOf(ChartArea area, List<ChartArea> areas)
        {
            return chart.Series.Where(s => s.ChartArea == area.Name
                || (area == areas[0] && !areas.Any(a => a.Name == s.ChartArea))).ToList();
        }

        private RectangleF DrawTitle(Graphics g, Title t, RectangleF rest)
        {
            if (string.IsNullOrEmpty(t.Text)) return rest;
            SizeF size = g.MeasureString(t.Text, t.Font, (int)Math.Max(1, rest.Width));
            float h = size.Height + 2;
            var box = t.Docking == Docking.Bottom ? new RectangleF(rest.X, rest.Bottom - h, rest.Width, h) : new RectangleF(rest.X, rest.Y, rest.Width, h);
            var sf = new StringFormat { LineAlignment = StringAlignment.Center };
            string a = t.Alignment.ToString();
            sf.Alignment = a.EndsWith("Left") ? StringAlignment.Near : a.EndsWith("Right") ? StringAlignment.Far : StringAlignment.Center;
            using (var b = new SolidBrush(t.Color)) g.DrawString(t.Text, t.Font, b, box, sf);
            if (t.Docking == Docking.Bottom) return new RectangleF(rest.X, rest.Y, rest.Width, rest.Height - h);
            return new RectangleF(rest.X, rest.Y + h, rest.Width, rest.Height - h);
        }

        /// <summary>Legend entries: every series, or the points of a doughnut series.</summary>
        private List<KeyValuePair<string, Color>> LegendItems()
        {
            var items = new List<KeyValuePair<string, Color>>();
            foreach (Series s in chart.Series)
            {
                if (s.Type == SeriesChartType.Doughnut)
                {
                    for (int i = 0; i < s.Points.Count; i++)
                        if (s.Points[i].ShowInLegend)
                            items.Add(new KeyValuePair<string, Color>(PointLabel(s.Points[i], i), PaletteColor(i)));
                }
                else items.Add(new KeyValuePair<string, Color>(s.Name, SeriesColor(s)));
            }
            return items;
        }

        private static string PointLabel(DataPoint p, int i) { return string.IsNullOrEmpty(p.AxisLabel) ? "Point " + (i + 1) : p.AxisLabel; }

        private RectangleF DrawLegend(Graphics g, Legend legend, RectangleF rest)
        {
            var items = LegendItems();
            if (items.Count == 0) return rest;
            Font f = legend.Font ?? font;
            float lineH = f.GetHeight(g) + 4, box = f.GetHeight(g) * 0.8f;
            float itemW = items.Max(i => g.MeasureString(i.Key, f).Width) + box + 10;
            bool horizontal = legend.Docking == LegendDocking.Bottom || legend.Docking == LegendDocking.Top;
            RectangleF area;
            int perLine;
            if (horizontal)
            {
                perLine = Math.Max(1, (int)(rest.Width / itemW));
                int lines = (items.Count + perLine - 1) / perLine;
                float h = Math.Min(lines * lineH + 4, rest.Height * legend.MaxAutoSize / 100f);
                area = legend.Docking == LegendDocking.Bottom ? new RectangleF(rest.X, rest.Bottom - h, rest.Width, h) : new RectangleF(rest.X, rest.Y, rest.Width, h);
                rest = legend.Docking == LegendDocking.Bottom ? new RectangleF(rest.X, rest.Y, rest.Width, rest.Height - h) : new RectangleF(rest.X, rest.Y + h, rest.Width, rest.Height - h);
            }
            else
            {
                perLine = 1;
                float w = Math.Min(itemW + 4, rest.Width * legend.MaxAutoSize / 100f);
                area = legend.Docking == LegendDocking.Left ? new RectangleF(rest.X, rest.Y, w, rest.Height) : new RectangleF(rest.Right - w, rest.Y, w, rest.Height);
                rest = legend.Docking == LegendDocking.Left ? new RectangleF(rest.X + w, rest.Y, rest.Width - w, rest.Height) : new RectangleF(rest.X, rest.Y, rest.Width - w, rest.Height);
                itemW = w;
            }
            if (!legend.BackColor.IsEmpty) using (var b = new SolidBrush(legend.BackColor)) g.FillRectangle(b, area);
            if (!legend.BorderColor.IsEmpty) using (var p = new Pen(legend.BorderColor)) g.DrawRectangle(p, area.X, area.Y, area.Width - 1, area.Height - 1);
            float x0 = area.X + 2;
            if (horizontal) x0 = area.X + Math.Max(2, (area.Width - Math.Min(items.Count, perLine) * itemW) / 2);
            using (var text = new SolidBrush(legend.FontColor))
                for (int i = 0; i < items.Count; i++)
                {
                    float x = x0 + (i % perLine) * itemW, y = area.Y + 2 + (i / perLine) * lineH;
                    if (y + lineH > area.Bottom + 1) break;
                    using (var b = new SolidBrush(items[i].Value)) g.FillRectangle(b, x, y + (lineH - box) / 2, box, box);
                    g.DrawRectangle(Pens.Gray, x, y + (lineH - box) / 2, box, box);
                    g.DrawString(items[i].Key, f, text, new RectangleF(x + box + 3, y, itemW - box - 5, lineH), new StringFormat { LineAlignment = StringAlignment.Center, Trimming = StringTrimming.EllipsisCharacter, FormatFlags = StringFormatFlags.NoWrap });
                }
            return rest;
        }

        private void DrawArea(Graphics g, ChartArea area, RectangleF cell, List<Series> series)
        {
            cell.Inflate(-3, -3);
            if (cell.Width < 10 || cell.Height < 10) return;
            if (!area.BackColor.IsEmpty && area.BackColor.A > 0)
                using (var b = new SolidBrush(area.BackColor)) g.FillRectangle(b, cell);
            Series doughnut = series.FirstOrDefault(s => s.Type == SeriesChartType.Doughnut);
            if (doughnut != null)
            {
                DrawDoughnut(g, doughnut, cell);
                return;
            }
            if (area.ShowDataTable && series.Count > 0)
            {
                float tableH = Math.Min(cell.Height / 2, (series.Count + 1) * (font.GetHeight(g) + 3));
                DrawDataTable(g, area, series, new RectangleF(cell.X, cell.Bottom - tableH, cell.Width, tableH));
                cell.Height -= tableH + 2;
            }
            DrawCartesian(g, area, cell, series);
        }

        private void DrawDoughnut(Graphics g, Series s, RectangleF cell)
        {
            double total = s.Points.Where(p => !p.Empty).Sum(p => Math.Abs(p.Y.Length > 0 ? p.Y[0] : 0));
            float d = Math.Min(cell.Width, cell.Height) - 4;
            var pie = new RectangleF(cell.X + (cell.Width - d) / 2, cell.Y + (cell.Height - d) / 2, d, d);
            if (total <= 0)
            {
                g.DrawEllipse(Pens.Silver, pie);
                return;
            }
            float hole = d * 0.45f;
            var inner = new RectangleF(pie.X + (d - hole) / 2, pie.Y + (d - hole) / 2, hole, hole);
            float start = -90;
            for (int i = 0; i < s.Points.Count; i++)
            {
                DataPoint p = s.Points[i];
                if (p.Empty || p.Y.Length == 0) continue;
                float sweep = (float)(360 * Math.Abs(p.Y[0]) / total);
                using (var slice = new GraphicsPath())
                {
                    slice.AddArc(pie, start, sweep);
                    slice.AddArc(inner, start + sweep, -sweep);
                    slice.CloseFigure();
                    using (var b = new SolidBrush(PaletteColor(i))) g.FillPath(b, slice);
                    Record(slice, p);
                    using (var pen = new Pen(p.BorderColor.IsEmpty ? Color.White : p.BorderColor)) g.DrawPath(pen, slice);
                }
                if (p.ShowLabelAsValue || s.ShowLabelAsValue)
                {
                    double mid = (start + sweep / 2) * Math.PI / 180;
                    float r = d * 0.38f;
                    string text = FormatValue(p.Y[0], "");
                    SizeF ts = g.MeasureString(text, p.Font ?? font);
                    using (var b = new SolidBrush(p.FontColor.IsEmpty ? s.FontColor : p.FontColor))
                        g.DrawString(text, p.Font ?? font, b, pie.X + d / 2 + (float)Math.Cos(mid) * r - ts.Width / 2, pie.Y + d / 2 + (float)Math.Sin(mid) * r - ts.Height / 2);
                }
                start += sweep;
            }
        }

        /// <summary>
        /// Every type other than Column counts as stacked here. As a result, a series of any other
        /// type is painted as stacked vertical columns unless it is a StackedBar, StackedBar100,
        /// StackedArea or Doughnut series. Dundas Chart draws each SeriesChartType in its own
        /// style.
        /// </summary>
        private static bool Stacked(SeriesChartType t) { return t != SeriesChartType.Column; }

        /// <summary>The stack a series belongs to: its "StackedGroupName", or its own for plain columns.</summary>
        private static string GroupOf(Series s)
        {
            if (!Stacked(s.Type)) return "\0" + s.Name;
            return s.Type + "|" + s["StackedGroupName"];
        }

        private static double Y(Series s, int i) { return i < s.Points.Count && !s.Points[i].Empty && s.Points[i].Y.Length > 0 ? s.Points[i].Y[0] : 0; }

        private void DrawCartesian(Graphics g, ChartArea area, RectangleF cell, List<Series> series)
        {
            int categories = series.Count == 0 ? 0 : series.Max(s => s.Points.Count);
            bool horizontal = series.Any(s => s.Type == SeriesChartType.StackedBar || s.Type == SeriesChartType.StackedBar100);
            // If one series in the area is StackedBar100, every stack in the area is scaled to 100
            // percent and the whole area turns horizontal. In Dundas Chart, the series type
            // applies to each series on its own.
            bool percent = series.Any(s => s.Type == SeriesChartType.StackedBar100);
            var groups = series.GroupBy(GroupOf).Select(gr => gr.ToList()).ToList();

            // Value range: the sums of each stack (or 100 for percent stacks), or the axis maximum.
            double max = 0, min = 0;
            foreach (var grp in groups)
                for (int i = 0; i < categories; i++)
                {
                    double pos = grp.Sum(s => Math.Max(0, Y(s, i))), neg = grp.Sum(s => Math.Min(0, Y(s, i)));
                    max = Math.Max(max, percent ? 100 : pos);
                    min = Math.Min(min, percent ? 0 : neg);
                }
            // Only the axis Maximum is taken from the settings, and the minimum always comes from
            // the data. Dundas Chart also honours Axis.Minimum.
            if (!double.IsNaN(area.AxisY.Maximum)) max = area.AxisY.Maximum;
            if (max <= min) max = min + 1;
            double step = NiceStep((max - min) / 5);
            if (double.IsNaN(area.AxisY.Maximum)) max = Math.Ceiling(max * 1.05 / step) * step;   // room for value labels
            min = Math.Floor(min / step) * step;

            string format = area.AxisY.LabelStyle.Format;
            float labelW = 0;
            for (double v = min; v <= max + step / 2; v += step) labelW = Math.Max(labelW, g.MeasureString(FormatValue(v, format), font).Width);
            float catLabelW = 0;
            for (int i = 0; i < categories; i++) catLabelW = Math.Max(catLabelW, g.MeasureString(CategoryLabel(series, i), font).Width);
            float fh = font.GetHeight(g);

            RectangleF plot = horizontal
                ? new RectangleF(cell.X + Math.Min(catLabelW, cell.Width / 3) + 6, cell.Y + 4, 0, 0)
                : new RectangleF(cell.X + labelW + 6, cell.Y + fh / 2, 0, 0);
            plot.Width = cell.Right - plot.X - (horizontal ? labelW / 2 + 2 : 4);
            plot.Height = cell.Bottom - plot.Y - fh - 6;
            if (plot.Width < 4 || plot.Height < 4) return;

            Func<double, float> valuePos = horizontal
                ? (Func<double, float>)(v => plot.X + (float)((v - min) / (max - min)) * plot.Width)
                : v => plot.Bottom - (float)((v - min) / (max - min)) * plot.Height;

            // Grid lines and value labels.
            using (var gridPen = new Pen(area.AxisY.MajorGrid.LineColor) { DashStyle = area.AxisY.MajorGrid.LineStyle == ChartDashStyle.Dash ? DashStyle.Dash : DashStyle.Solid })
            using (var labelBrush = new SolidBrush(area.AxisY.LabelStyle.FontColor))
                for (double v = min; v <= max + step / 2; v += step)
                {
                    float p = valuePos(v);
                    if (area.AxisY.MajorGrid.Enabled)
                    {
                        if (horizontal) g.DrawLine(gridPen, p, plot.Y, p, plot.Bottom);
                        else g.DrawLine(gridPen, plot.X, p, plot.Right, p);
                    }
                    if (!area.AxisY.LabelStyle.Enabled) continue;
                    string text = FormatValue(v, format);
                    SizeF ts = g.MeasureString(text, font);
                    if (horizontal) g.DrawString(text, font, labelBrush, p - ts.Width / 2, plot.Bottom + 2);
                    else g.DrawString(text, font, labelBrush, plot.X - ts.Width - 2, p - ts.Height / 2);
                }
            // Both axis lines take the colour of AxisX.LineColor. Dundas Chart draws the Y axis
            // with its own AxisY.LineColor.
            using (var axisPen = new Pen(area.AxisX.LineColor))
            {
                g.DrawLine(axisPen, plot.X, plot.Bottom, plot.Right, plot.Bottom);
                g.DrawLine(axisPen, plot.X, plot.Y, plot.X, plot.Bottom);
            }
            if (categories == 0) return;

            float slot = (horizontal ? plot.Height : plot.Width) / categories;
            if (series.Any(s => s.Type == SeriesChartType.StackedArea))
                DrawStackedAreas(g, series.Where(s => s.Type == SeriesChartType.StackedArea).ToList(), categories, plot, slot, valuePos);

            var barGroups = groups.Where(gr => gr[0].Type != SeriesChartType.StackedArea).ToList();
            float barW = slot * 0.7f / Math.Max(1, barGroups.Count);
            for (int i = 0; i < categories; i++)
            {
                for (int gi = 0; gi < barGroups.Count; gi++)
                {
                    var grp = barGroups[gi];
                    double total = grp.Sum(s => Math.Abs(Y(s, i)));
                    double up = 0, down = 0;
                    float offset = i * slot + slot * 0.15f + gi * barW;
                    foreach (Series s in grp)
                    {
                        if (i >= s.Points.Count || s.Points[i].Empty) continue;
                        double v = Y(s, i);
                        if (percent) v = total == 0 ? 0 : 100 * v / total;
                        double from = v >= 0 ? up : down, to = from + v;
                        if (v >= 0) up = to; else down = to;
                        float a = valuePos(from), b = valuePos(to);
                        RectangleF bar = horizontal
                            ? new RectangleF(Math.Min(a, b), plot.Y + offset, Math.Abs(b - a), barW)
                            : new RectangleF(plot.X + offset, Math.Min(a, b), barW, Math.Abs(b - a));
                        using (var brush = new SolidBrush(SeriesColor(s))) g.FillRectangle(brush, bar);
                        Record(bar, s.Points[i]);
                        Color border = !s.Points[i].BorderColor.IsEmpty ? s.Points[i].BorderColor : s.BorderColor;
                        if (!border.IsEmpty && s.BorderWidth > 0)
                            using (var pen = new Pen(border, s.BorderWidth)) g.DrawRectangle(pen, bar.X, bar.Y, bar.Width, bar.Height);
                        // Value labels always use the default number format "#,##0.##". Dundas
                        // Chart formats point labels with the series' LabelFormat.
                        if (s.ShowLabelAsValue || s.Points[i].ShowLabelAsValue)
                            DrawValueLabel(g, FormatValue(Y(s, i), ""), s.Points[i], s.FontColor, bar, plot.Y, horizontal, Stacked(s.Type));
                    }
                }
                string label = CategoryLabel(series, i);
                if (area.AxisX.LabelStyle.Enabled && area.AxisX.Enabled != AxisEnabled.False && label.Length > 0)
                    using (var b = new SolidBrush(area.AxisX.LabelStyle.FontColor))
                    {
                        var sf = new StringFormat { Alignment = horizontal ? StringAlignment.Far : StringAlignment.Center, LineAlignment = StringAlignment.Center, Trimming = StringTrimming.EllipsisCharacter };
                        RectangleF r = horizontal
                            ? new RectangleF(cell.X, plot.Y + i * slot, plot.X - cell.X - 3, slot)
                            : new RectangleF(plot.X + i * slot, plot.Bottom + 1, slot, fh + 4);
                        g.DrawString(label, font, b, r, sf);
                    }
            }
        }

        private void DrawStackedAreas(Graphics g, List<Series> series, int categories, RectangleF plot, float slot, Func<double, float> valuePos)
        {
            var baseline = new double[categories];
            foreach (Series s in series)
            {
                var top = new PointF[categories];
                var bottom = new PointF[categories];
                for (int i = 0; i < categories; i++)
                {
                    float x = plot.X + i * slot + slot / 2;
                    bottom[i] = new PointF(x, valuePos(baseline[i]));
                    baseline[i] += Y(s, i);
                    top[i] = new PointF(x, valuePos(baseline[i]));
                }
                var poly = top.Concat(Enumerable.Reverse(bottom)).ToArray();
                if (poly.Length < 3) continue;
                using (var brush = new SolidBrush(SeriesColor(s))) g.FillPolygon(brush, poly);
                if (!s.BorderColor.IsEmpty) using (var pen = new Pen(s.BorderColor, s.BorderWidth)) g.DrawLines(pen, top.Length > 1 ? top : poly);
            }
        }

        private void DrawValueLabel(Graphics g, string text, DataPoint p, Color seriesColor, RectangleF bar, float top, bool horizontal, bool inside)
        {
            Font f = p.Font ?? font;
            SizeF ts = g.MeasureString(text, f);
            PointF at = horizontal
                ? new PointF(inside ? bar.X + (bar.Width - ts.Width) / 2 : bar.Right + 2, bar.Y + (bar.Height - ts.Height) / 2)
                : new PointF(bar.X + (bar.Width - ts.Width) / 2, inside || bar.Y - ts.Height < top ? bar.Y + (bar.Height - ts.Height) / 2 : bar.Y - ts.Height);
            using (var b = new SolidBrush(p.FontColor.IsEmpty ? seriesColor : p.FontColor)) g.DrawString(text, f, b, at);
        }

        private static string CategoryLabel(List<Series> series, int i)
        {
            foreach (Series s in series)
                if (i < s.Points.Count && !string.IsNullOrEmpty(s.Points[i].AxisLabel)) return s.Points[i].AxisLabel;
            return "";
        }

        private void DrawDataTable(Graphics g, ChartArea area, List<Series> series, RectangleF r)
        {
            int categories = series.Max(s => s.Points.Count);
            int rows = series.Count + 1;
            float rowH = r.Height / rows;
            float nameW = Math.Min(r.Width / 3, series.Max(s => g.MeasureString(s.Name ?? "", font).Width) + 14);
            float colW = categories == 0 ? 0 : (r.Width - nameW) / categories;
            var sf = new StringFormat { Alignment = StringAlignment.Center, LineAlignment = StringAlignment.Center, Trimming = StringTrimming.EllipsisCharacter, FormatFlags = StringFormatFlags.NoWrap };
            for (int c = 0; c < categories; c++)
                g.DrawString(CategoryLabel(series, c), font, Brushes.Black, new RectangleF(r.X + nameW + c * colW, r.Y, colW, rowH), sf);
            for (int i = 0; i < series.Count; i++)
            {
                float y = r.Y + (i + 1) * rowH;
                using (var b = new SolidBrush(SeriesColor(series[i]))) g.FillRectangle(b, r.X + 2, y + rowH / 4, 8, rowH / 2);
                g.DrawString(series[i].Name ?? "", font, Brushes.Black, new RectangleF(r.X + 12, y, nameW - 12, rowH), new StringFormat { LineAlignment = StringAlignment.Center, Trimming = StringTrimming.EllipsisCharacter, FormatFlags = StringFormatFlags.NoWrap });
                for (int c = 0; c < categories; c++)
                    if (c < series[i].Points.Count)
                        g.DrawString(FormatValue(Y(series[i], c), area.AxisY.LabelStyle.Format), font, Brushes.Black, new RectangleF(r.X + nameW + c * colW, y, colW, rowH), sf);
            }
            for (int i = 0; i <= rows; i++) g.DrawLine(Pens.Gray, r.X, r.Y + i * rowH, r.Right, r.Y + i * rowH);
            for (int c = 0; c <= categories; c++) g.DrawLine(Pens.Gray, r.X + nameW + c * colW, r.Y, r.X + nameW + c * colW, r.Bottom);
            g.DrawLine(Pens.Gray, r.X, r.Y, r.X, r.Bottom);
        }

        private static double NiceStep(double raw)
        {
            if (raw <= 0 || double.IsNaN(raw) || double.IsInfinity(raw)) return 1;
            double mag = Math.Pow(10, Math.Floor(Math.Log10(raw)));
            double n = raw / mag;
            return (n <= 1 ? 1 : n <= 2 ? 2 : n <= 5 ? 5 : 10) * mag;
        }
    }
}
