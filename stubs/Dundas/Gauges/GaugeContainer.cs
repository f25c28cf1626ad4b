// Stand-in for Dundas Gauge for Windows Forms: the gauge container control. It holds circular and
// linear gauges, numeric indicators, labels and input values, paints them simply (a dial with a
// needle or knob, a bar with a marker, a number) and lets the mouse drag interactive pointers and
// knobs; the control's own events (Click, MouseMove, keys) reach the form as usual.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;

namespace Dundas.Gauges.WinControl
{
    public class GaugeContainer : Control, ISupportInitialize
    {
        private PointerBase dragged;
        private GaugeBase draggedGauge;

        public GaugeContainer()
        {
            SetStyle(ControlStyles.OptimizedDoubleBuffer | ControlStyles.ResizeRedraw | ControlStyles.SupportsTransparentBackColor | ControlStyles.Selectable, true);
            CircularGauges = new NamedCollection<CircularGauge> { Container = this };
            LinearGauges = new NamedCollection<LinearGauge> { Container = this };
            NumericIndicators = new NamedCollection<NumericIndicator> { Container = this };
            Labels = new NamedCollection<GaugeLabel> { Container = this };
            Values = new NamedCollection<InputValue> { Container = this };
        }

        public BackFrame BackFrame { get; } = new BackFrame();
        public bool InternalBackgroundPaint { get; set; } = true;
        public NamedCollection<CircularGauge> CircularGauges { get; }
        public NamedCollection<LinearGauge> LinearGauges { get; }
        public NamedCollection<NumericIndicator> NumericIndicators { get; }
        public NamedCollection<GaugeLabel> Labels { get; }
        public NamedCollection<InputValue> Values { get; }

        public void BeginInit() { }
        public void EndInit() { Invalidate(); }

        // ---- geometry ----

        private static RectangleF Place(RectangleF parent, GaugeLocation location, GaugeSize size)
        {
            return new RectangleF(parent.X + parent.Width * location.X / 100f, parent.Y + parent.Height * location.Y / 100f,
                parent.Width * size.Width / 100f, parent.Height * size.Height / 100f);
        }

        private RectangleF ParentRect(string parent)
        {
            RectangleF all = ClientRectangle;
            if (string.IsNullOrEmpty(parent)) return all;
            string[] parts = parent.Split('.');
            if (parts.Length == 2)
                foreach (CircularGauge g in CircularGauges)
                    if (parts[0] == "CircularGauges" && g.Name == parts[1]) return Place(all, g.Location, g.Size);
            if (parts.Length == 2)
                foreach (LinearGauge g in LinearGauges)
                    if (parts[0] == "LinearGauges" && g.Name == parts[1]) return Place(all, g.Location, g.Size);
            return all;
        }

        private static bool Vertical(LinearGauge g, RectangleF r)
        {
            return g.Orientation == GaugeOrientation.Vertical || (g.Orientation == GaugeOrientation.Auto && r.Height > r.Width);
        }

        /// <summary>The scale track of a linear gauge: from its minimum end to its maximum end.</summary>
        private static void Track(LinearGauge g, RectangleF r, out PointF from, out PointF to)
        {
            if (Vertical(g, r))
            {
                from = new PointF(r.X + r.Width / 2, r.Bottom - r.Height * 0.1f);
                to = new PointF(r.X + r.Width / 2, r.Y + r.Height * 0.1f);
            }
            else
            {
                from = new PointF(r.X + r.Width * 0.08f, r.Y + r.Height / 2);
                to = new PointF(r.Right - r.Width * 0.08f, r.Y + r.Height / 2);
            }
        }

        private static float Fraction(ScaleBase s, double v)
        {
            double span = s.Maximum - s.Minimum;
            if (span <= 0) return 0;
            return (float)Math.Max(0, Math.Min(1, (v - s.Minimum) / span));
        }

        private static double Snap(PointerBase p, ScaleBase s, double fraction)
        {
            double v = s.Minimum + fraction * (s.Maximum - s.Minimum);
            if (p.SnappingEnabled && p.SnappingInterval > 0)
                v = s.Minimum + Math.Round((v - s.Minimum) / p.SnappingInterval) * p.SnappingInterval;
            return Math.Max(s.Minimum, Math.Min(s.Maximum, v));
        }

        /// <summary>Angle in degrees (GDI+: clockwise from 3 o'clock) of a value on a circular scale.</summary>
        private static float Angle(CircularScale s, double v) { return 90 + s.StartAngle + Fraction(s, v) * s.SweepAngle; }

        private static PointF OnCircle(PointF c, float radius, float degrees)
        {
            double a = degrees * Math.PI / 180;
            return new PointF(c.X + radius * (float)Math.Cos(a), c.Y + radius * (float)Math.Sin(a));
        }

        private static void Dial(CircularGauge g, RectangleF r, out PointF centre, out float unit)
        {
            centre = new PointF(r.X + r.Width * g.PivotPoint.X / 100f, r.Y + r.Height * g.PivotPoint.Y / 100f);
            unit = Math.Min(r.Width, r.Height) / 100f;
        }

        // ---- mouse: dragging interactive pointers and knobs ----

        protected override void OnMouseDown(MouseEventArgs e)
        {
            if (e.Button == MouseButtons.Left)
            {
                RectangleF all = ClientRectangle;
                foreach (LinearGauge g in LinearGauges)
                    foreach (LinearPointer p in g.Pointers)
                        if (p.Interactive && Place(all, g.Location, g.Size).Contains(e.Location)) { dragged = p; draggedGauge = g; }
                foreach (CircularGauge g in CircularGauges)
                {
                    foreach (CircularPointer p in g.Pointers)
                        if (p.Interactive && Place(all, g.Location, g.Size).Contains(e.Location)) { dragged = p; draggedGauge = g; }
                    foreach (Knob k in g.Knobs)
                        if (k.Interactive && Place(all, g.Location, g.Size).Contains(e.Location)) { dragged = k; draggedGauge = g; }
                }
                Drag(e.Location);
            }
            base.OnMouseDown(e);
        }

        protected override void OnMouseMove(MouseEventArgs e)
        {
            if (dragged != null && (e.Button & MouseButtons.Left) != 0) Drag(e.Location);
            base.OnMouseMove(e);
        }

        protected override void OnMouseUp(MouseEventArgs e)
        {
            if (dragged != null) Drag(e.Location);
            dragged = null;
            draggedGauge = null;
            base.OnMouseUp(e);
        }

        private void Drag(Point at)
        {
            if (dragged == null) return;
            RectangleF r = Place(ClientRectangle, draggedGauge.Location, draggedGauge.Size);
            var lg = draggedGauge as LinearGauge;
            if (lg != null)
            {
                if (lg.Scales.Count == 0) return;
                PointF from, to;
                Track(lg, r, out from, out to);
                float f = Vertical(lg, r) ? (from.Y - at.Y) / (from.Y - to.Y) : (at.X - from.X) / (to.X - from.X);
                dragged.Value = Snap(dragged, lg.Scales[0], Math.Max(0, Math.Min(1, f)));
            }
            var cg = draggedGauge as CircularGauge;
            if (cg != null)
            {
                if (cg.Scales.Count == 0) return;
                CircularScale s = cg.Scales[0];
                PointF c;
                float unit;
                Dial(cg, r, out c, out unit);
                double a = Math.Atan2(at.Y - c.Y, at.X - c.X) * 180 / Math.PI - 90 - s.StartAngle;
                a = ((a % 360) + 360) % 360;
                double f = s.SweepAngle <= 0 ? 0 : a / s.SweepAngle;
                if (f > 1) f = (a - s.SweepAngle) < (360 - a) ? 1 : 0;   // outside the sweep: nearest end
                dragged.Value = Snap(dragged, s, f);
            }
        }

        // ---- painting ----

        private static Brush MakeBrush(RectangleF r, Color c1, Color c2, GradientType type)
        {
            if (type == GradientType.None || c2.IsEmpty || r.Width < 1 || r.Height < 1) return new SolidBrush(c1);
            if (type == GradientType.HorizontalCenter)
            {
                var b = new LinearGradientBrush(r, c1, c2, LinearGradientMode.Vertical);
                b.SetBlendTriangularShape(0.5f);
                return b;
            }
            return new LinearGradientBrush(r, c1, c2, LinearGradientMode.Vertical);
        }

        private static void PaintFrame(Graphics g, BackFrame f, RectangleF r)
        {
            if (f.FrameStyle == BackFrameStyle.None) return;
            bool round = f.FrameShape != BackFrameShape.Rectangular;
            RectangleF outer = r;
            if (round)
            {
                float d = Math.Min(r.Width, r.Height);
                outer = new RectangleF(r.X + (r.Width - d) / 2, r.Y + (r.Height - d) / 2, d, d);
            }
            float fw = Math.Min(outer.Width, outer.Height) * f.FrameWidth / 100f;
            RectangleF inner = RectangleF.Inflate(outer, -fw, -fw);
            if (fw > 0)
                using (var b = MakeBrush(outer, f.FrameColor, f.FrameGradientEndColor, f.FrameGradientType))
                    if (round) g.FillEllipse(b, outer); else g.FillRectangle(b, outer);
            if (inner.Width > 0 && inner.Height > 0)
                using (var b = MakeBrush(inner, f.BackColor, f.BackGradientEndColor, f.BackGradientType))
                    if (round) g.FillEllipse(b, inner); else g.FillRectangle(b, inner);
            if (f.BorderWidth > 0)
                using (var p = new Pen(f.BorderColor, f.BorderWidth))
                {
                    RectangleF b = RectangleF.Inflate(outer, -f.BorderWidth / 2f, -f.BorderWidth / 2f);
                    if (round) g.DrawEllipse(p, b); else g.DrawRectangle(p, b.X, b.Y, b.Width, b.Height);
                }
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            Graphics g = e.Graphics;
            g.SmoothingMode = SmoothingMode.AntiAlias;
            RectangleF all = ClientRectangle;
            PaintFrame(g, BackFrame, all);
            foreach (CircularGauge cg in CircularGauges) PaintCircular(g, cg, Place(all, cg.Location, cg.Size));
            foreach (LinearGauge lg in LinearGauges) PaintLinear(g, lg, Place(all, lg.Location, lg.Size));
            foreach (GaugeLabel l in Labels)
            {
                RectangleF r = Place(ParentRect(l.Parent), l.Location, l.Size);
                // Only a label's background is painted in this stub, and its text is never drawn,
                // unlike Dundas, which shows the label's Text.
                if (l.BackColor.A > 0 && r.Width > 0 && r.Height > 0)
                    using (var b = MakeBrush(r, l.BackColor, l.BackGradientEndColor, l.BackGradientEndColor.IsEmpty ? GradientType.None : GradientType.TopBottom)) g.FillRectangle(b, r);
            }
            foreach (NumericIndicator n in NumericIndicators) PaintIndicator(g, n, Place(ParentRect(n.Parent), n.Location, n.Size));
        }

        private void PaintIndicator(Graphics g, NumericIndicator n, RectangleF r)
        {
            if (r.Width < 2 || r.Height < 2) return;
            if (n.BackColor.A > 0)
                using (var b = MakeBrush(r, n.BackColor, n.BackGradientEndColor, n.BackGradientType)) g.FillRectangle(b, r);
            if (n.BorderWidth > 0)
                using (var p = new Pen(n.BorderColor, n.BorderWidth)) g.DrawRectangle(p, r.X, r.Y, r.Width - 1, r.Height - 1);
            string text = n.Text();
            int cells = Math.Max(text.Length, Math.Min(n.Digits, 12));
            float size = Math.Max(4f, Math.Min(r.Height * 0.6f, (r.Width - 6) / Math.Max(1, cells) * 1.45f));
            using (var font = new Font(FontFamily.GenericMonospace, size, FontStyle.Bold, GraphicsUnit.Pixel))
            using (var brush = new SolidBrush(n.DigitColor))
            {
                if (n.IndicatorStyle == NumericIndicatorStyle.LedStyle)
                    using (var dim = new SolidBrush(n.LedDimColor))
                        g.DrawString(new string('8', Math.Max(0, cells - text.Length)), font, dim, r, new StringFormat { Alignment = StringAlignment.Near, LineAlignment = StringAlignment.Center });
                g.DrawString(text, font, brush, RectangleF.Inflate(r, -3, 0), new StringFormat { Alignment = StringAlignment.Far, LineAlignment = StringAlignment.Center, FormatFlags = StringFormatFlags.NoWrap });
            }
        }

        private void PaintLinear(Graphics g, LinearGauge lg, RectangleF r)
        {
            if (r.Width < 4 || r.Height < 4) return;
            PaintFrame(g, lg.BackFrame, r);
            PointF from, to;
            Track(lg, r, out from, out to);
            bool vertical = Vertical(lg, r);
            float cross = vertical ? r.Width : r.Height;
            foreach (LinearScale s in lg.Scales)
            {
                float thick = Math.Max(2, cross * s.Width / 100f);
                using (var p = new Pen(s.FillColor, thick)) g.DrawLine(p, from, to);
                double span = s.Maximum - s.Minimum;
                double step = s.Interval > 0 ? s.Interval : NiceStep(span / 5);
                if (span <= 0 || step <= 0 || span / step > 50) continue;
                using (var tick = new Pen(s.MajorTickMark.FillColor, Math.Max(1, s.MajorTickMark.BorderWidth)))
                using (var text = new SolidBrush(s.LabelStyle.TextColor))
                using (var font = new Font(FontFamily.GenericSansSerif, Math.Max(5f, Math.Min(cross * 0.16f, 11f)), GraphicsUnit.Pixel))
                    for (double v = s.Minimum; v <= s.Maximum + step / 1000; v += step)
                    {
                        float f = Fraction(s, v);
                        var at = new PointF(from.X + (to.X - from.X) * f, from.Y + (to.Y - from.Y) * f);
                        float len = cross * 0.12f;
                        string label = Math.Round(v, 2).ToString();
                        if (vertical)
                        {
                            g.DrawLine(tick, at.X - thick / 2 - len, at.Y, at.X - thick / 2, at.Y);
                            SizeF ts = g.MeasureString(label, font);
                            g.DrawString(label, font, text, at.X + thick / 2 + 2, at.Y - ts.Height / 2);
                        }
                        else
                        {
                            g.DrawLine(tick, at.X, at.Y - thick / 2 - len, at.X, at.Y - thick / 2);
                            SizeF ts = g.MeasureString(label, font);
                            g.DrawString(label, font, text, at.X - ts.Width / 2, at.Y + thick / 2 + 1);
                        }
                    }
            }
            if (lg.Scales.Count == 0) return;
            LinearScale scale = lg.Scales[0];
            foreach (LinearPointer p in lg.Pointers)
            {
                float f = Fraction(scale, p.Value);
                var at = new PointF(from.X + (to.X - from.X) * f, from.Y + (to.Y - from.Y) * f);
                float w = Math.Max(3, cross * p.Width / 100f);
                if (p.Type == LinearPointerType.Marker)
                {
                    float len = Math.Max(6, cross * p.MarkerLength / 100f);
                    PointF[] tri = vertical
                        ? new[] { at, new PointF(at.X - len, at.Y - w / 2), new PointF(at.X - len, at.Y + w / 2) }
                        : new[] { at, new PointF(at.X - w / 2, at.Y - len), new PointF(at.X + w / 2, at.Y - len) };
                    using (var b = new SolidBrush(p.FillColor)) g.FillPolygon(b, tri);
                    g.DrawPolygon(Pens.Black, tri);
                }
                else
                {
                    if (p.Type == LinearPointerType.Thermometer)
                    {
                        using (var back = new Pen(p.ThermometerBackColor, w)) g.DrawLine(back, from, to);
                        float bulb = w * (1 + p.ThermometerBulbSize / 100f);
                        using (var b = new SolidBrush(p.FillColor)) g.FillEllipse(b, from.X - bulb / 2, from.Y - bulb / 2, bulb, bulb);
                    }
                    using (var pen = new Pen(p.FillColor, w)) g.DrawLine(pen, from, at);
                }
            }
        }

        private void PaintCircular(Graphics g, CircularGauge cg, RectangleF r)
        {
            if (r.Width < 4 || r.Height < 4) return;
            PaintFrame(g, cg.BackFrame, r);
            PointF c;
            float unit;
            Dial(cg, r, out c, out unit);
            CircularScale main = cg.Scales.Count > 0 ? cg.Scales[0] : null;
            if (main != null)
                foreach (CircularRange range in cg.Ranges)
                {
                    float rad = unit * (main.Radius - range.DistanceFromScale - range.StartWidth / 2);
                    float a1 = Angle(main, range.StartValue), a2 = Angle(main, range.EndValue);
                    if (rad > 0 && Math.Abs(a2 - a1) > 0.1f)
                        using (var p = new Pen(range.FillColor, Math.Max(1, unit * (range.StartWidth + range.EndWidth) / 2)))
                            g.DrawArc(p, c.X - rad, c.Y - rad, 2 * rad, 2 * rad, a1, a2 - a1);
                }
            foreach (CircularScale s in cg.Scales)
            {
                float rad = unit * s.Radius;
                if (rad <= 0) continue;
                using (var p = new Pen(s.FillColor, Math.Max(1, unit * s.Width)))
                    g.DrawArc(p, c.X - rad, c.Y - rad, 2 * rad, 2 * rad, 90 + s.StartAngle, s.SweepAngle);
                double span = s.Maximum - s.Minimum;
                // The tick step here always comes from NiceStep, so a circular scale's own
                // Interval has no effect in this stub, unlike Dundas, which places major ticks at
                // the scale's Interval. Only major ticks and their labels are drawn, and Dundas
                // also draws minor tick marks.
                double step = NiceStep(span / 5);
                if (span <= 0 || span / step > 50) continue;
                using (var tick = new Pen(s.MajorTickMark.FillColor, Math.Max(1, unit * s.MajorTickMark.Width)))
                using (var text = new SolidBrush(s.LabelStyle.TextColor))
                using (var font = new Font(s.LabelStyle.Font.FontFamily, Math.Max(5f, Math.Min(unit * 7, 12f)), GraphicsUnit.Pixel))
                    for (double v = s.Minimum; v <= s.Maximum + step / 1000; v += step)
                    {
                        float a = Angle(s, v), len = unit * s.MajorTickMark.Length / 2;
                        g.DrawLine(tick, OnCircle(c, rad - len, a), OnCircle(c, rad + len, a));
                        string label = Math.Round(v, 2).ToString();
                        SizeF ts = g.MeasureString(label, font);
                        PointF lp = OnCircle(c, rad - len - Math.Max(ts.Width, ts.Height) * 0.7f, a);
                        g.DrawString(label, font, text, lp.X - ts.Width / 2, lp.Y - ts.Height / 2);
                    }
            }
            if (main == null) return;
            foreach (Knob k in cg.Knobs)
            {
                float kr = unit * k.Width / 2;
                using (var b = MakeBrush(new RectangleF(c.X - kr, c.Y - kr, 2 * kr, 2 * kr), k.FillColor, k.FillGradientEndColor, GradientType.TopBottom))
                    g.FillEllipse(b, c.X - kr, c.Y - kr, 2 * kr, 2 * kr);
                float cr = kr * 0.6f;
                using (var b = new SolidBrush(k.CapFillColor)) g.FillEllipse(b, c.X - cr, c.Y - cr, 2 * cr, 2 * cr);
                PointF m = OnCircle(c, kr * Math.Min(90, Math.Max(20, 100 - k.MarkerPosition)) / 100f, Angle(main, k.Value));
                float mr = Math.Max(2, kr * 0.12f);
                using (var b = new SolidBrush(k.MarkerFillColor)) g.FillEllipse(b, m.X - mr, m.Y - mr, 2 * mr, 2 * mr);
            }
            foreach (CircularPointer p in cg.Pointers)
            {
                float a = Angle(main, p.Value);
                // Every circular pointer is drawn here as a needle from the pivot, whatever its
                // type. Dundas also draws marker and bar pointers.
                using (var pen = new Pen(p.FillColor, Math.Max(2, unit * p.Width / 3)) { EndCap = LineCap.Triangle, StartCap = LineCap.Round })
                    g.DrawLine(pen, OnCircle(c, -unit * 6, a), OnCircle(c, unit * main.Radius * 0.95f, a));
                float cap = Math.Max(3, unit * 5);
                g.FillEllipse(Brushes.DimGray, c.X - cap, c.Y - cap, 2 * cap, 2 * cap);
            }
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
