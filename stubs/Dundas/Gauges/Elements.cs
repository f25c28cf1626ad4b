// Stand-in for Dundas Gauge for Windows Forms: the gauge parts (linear and circular gauges, their
// scales, pointers, knobs and ranges, numeric indicators, labels, input values) with the values
// the code sets. Positions and sizes are in percent of the parent (container or gauge).
using System;
using System.Collections.ObjectModel;
using System.Drawing;

namespace Dundas.Gauges.WinControl
{
    public enum GradientType { None, TopBottom, HorizontalCenter }
    /// <summary>
    /// This stub declares only three frame shapes; the real gauge library offers more.
    /// </summary>
    public enum BackFrameShape { Rectangular = 0, CustomCircular4 = 1003, CustomSemiCircularN2 = 2001 }
    public enum BackFrameStyle { None, Simple, Edged }
    public enum GaugeOrientation { Auto, Horizontal, Vertical }
    public enum KnobStyle { Style1, Style2 }
    public enum LinearPointerType { Marker, Thermometer }
    public enum MarkerStyle { None, Triangle }
    public enum NeedleStyle { Style1, Style2, Style3, Style4 }
    public enum NumericIndicatorStyle { Mechanical, LedStyle }
    public enum Placement { Inside, Cross, Outside }

    /// <summary>A point in percent of the parent's width and height.</summary>
    public class GaugeLocation
    {
        public float X { get; set; }
        public float Y { get; set; }
    }

    /// <summary>A size in percent of the parent's width and height.</summary>
    public class GaugeSize
    {
        public float Width { get; set; } = 100;
        public float Height { get; set; } = 100;
    }

    public abstract class NamedElement
    {
        public string Name { get; set; }
        internal GaugeContainer Container { get; private set; }
        internal NamedElement Owner { get; set; }
        internal virtual void SetContainer(GaugeContainer container) { Container = container; }
        protected void Changed() { Container?.Invalidate(); }
    }

    /// <summary>Elements of a container or gauge, found by number or by name.</summary>
    public class NamedCollection<T> : Collection<T> where T : NamedElement
    {
        internal GaugeContainer Container;
        internal NamedElement Owner;

        public T this[string name]
        {
            get
            {
                foreach (T item in this)
                    if (string.Equals(item.Name, name, StringComparison.Ordinal)) return item;
                throw new ArgumentException("No element named '" + name + "' in the collection.");
            }
        }

        internal void Attach(GaugeContainer container)
        {
            Container = container;
            foreach (T item in this) item.SetContainer(container);
        }

        protected override void InsertItem(int index, T item)
        {
            if (string.IsNullOrEmpty(item.Name)) item.Name = Count == 0 ? "Default" : typeof(T).Name + (Count + 1);
            item.SetContainer(Container);
            item.Owner = Owner;
            base.InsertItem(index, item);
            Container?.Invalidate();
        }

        protected override void RemoveItem(int index) { base.RemoveItem(index); Container?.Invalidate(); }
    }

    public class BackFrame
    {
        public Color BackColor { get; set; } = Color.Silver;
        public Color BackGradientEndColor { get; set; } = Color.Gray;
        public GradientType BackGradientType { get; set; } = GradientType.None;
        public Color BorderColor { get; set; } = Color.DimGray;
        public int BorderWidth { get; set; } = 1;
        public Color FrameColor { get; set; } = Color.Gray;
        public Color FrameGradientEndColor { get; set; } = Color.DimGray;
        public GradientType FrameGradientType { get; set; } = GradientType.None;
        public BackFrameShape FrameShape { get; set; } = BackFrameShape.Rectangular;
        public BackFrameStyle FrameStyle { get; set; } = BackFrameStyle.None;
        /// <summary>Frame width in percent of the smaller side.</summary>
        public float FrameWidth { get; set; } = 8;
    }

    public abstract class GaugeBase : NamedElement
    {
        public BackFrame BackFrame { get; } = new BackFrame();
        public GaugeLocation Location { get; } = new GaugeLocation();
        public GaugeSize Size { get; } = new GaugeSize();
    }

    public abstract class ScaleBase : NamedElement
    {
        private double minimum, maximum = 100;
        public double Minimum { get { return minimum; } set { minimum = value; Changed(); } }
        public double Maximum { get { return maximum; } set { maximum = value; Changed(); } }
        public Color FillColor { get; set; } = Color.CornflowerBlue;
        public float Width { get; set; } = 5;
        public ScaleLabelStyle LabelStyle { get; } = new ScaleLabelStyle();
        public TickMark MajorTickMark { get; } = new TickMark { Length = 14, Width = 3 };
        public TickMark MinorTickMark { get; } = new TickMark { Length = 8, Width = 1 };
    }

    public class ScaleLabelStyle
    {
        public Color TextColor { get; set; } = Color.Black;
        public Font Font { get; set; } = new Font("Microsoft Sans Serif", 8f);
        public Placement Placement { get; set; } = Placement.Inside;
    }

    public class TickMark
    {
        public float BorderWidth { get; set; } = 1;
        public Color FillColor { get; set; } = Color.DimGray;
        public float Width { get; set; }
        public float Length { get; set; }
        public Placement Placement { get; set; } = Placement.Cross;
        public MarkerStyle Shape { get; set; } = MarkerStyle.None;
    }

    public abstract class PointerBase : NamedElement
    {
        private double value;
        public double Value { get { return value; } set { this.value = value; Changed(); } }
        /// <summary>Whether the user may drag the pointer with the mouse.</summary>
        public bool Interactive { get; set; }
        public bool SnappingEnabled { get; set; }
        public double SnappingInterval { get; set; }
        public Color FillColor { get; set; } = Color.OrangeRed;
        public Color FillGradientEndColor { get; set; } = Color.DarkRed;
        public float Width { get; set; } = 10;
    }

    public class LinearGauge : GaugeBase
    {
        public LinearGauge()
        {
            Pointers = new NamedCollection<LinearPointer> { Owner = this };
            Scales = new NamedCollection<LinearScale> { Owner = this };
        }

        public GaugeOrientation Orientation { get; set; } = GaugeOrientation.Auto;
        public NamedCollection<LinearPointer> Pointers { get; }
        public NamedCollection<LinearScale> Scales { get; }

        internal override void SetContainer(GaugeContainer container)
        {
            base.SetContainer(container);
            Pointers.Attach(container);
            Scales.Attach(container);
        }
    }

    public class LinearScale : ScaleBase
    {
        public int BorderWidth { get; set; } = 1;
        public Color FillGradientEndColor { get; set; } = Color.Empty;
        /// <summary>Distance between major ticks; 0 chooses one.</summary>
        public double Interval { get; set; }
        public bool TickMarksOnTop { get; set; }
    }

    public class LinearPointer : PointerBase
    {
        public GradientType FillGradientType { get; set; } = GradientType.None;
        public float MarkerLength { get; set; } = 10;
        public Placement Placement { get; set; } = Placement.Cross;
        public Color ThermometerBackColor { get; set; } = Color.White;
        public Color ThermometerBackGradientEndColor { get; set; } = Color.White;
        public float ThermometerBulbSize { get; set; } = 50;
        public LinearPointerType Type { get; set; } = LinearPointerType.Marker;
    }

    public class CircularGauge : GaugeBase
    {
        public CircularGauge()
        {
            Pointers = new NamedCollection<CircularPointer> { Owner = this };
            Scales = new NamedCollection<CircularScale> { Owner = this };
            Ranges = new NamedCollection<CircularRange> { Owner = this };
            Knobs = new NamedCollection<Knob> { Owner = this };
            PivotPoint.X = 50;
            PivotPoint.Y = 50;
        }

        /// <summary>Centre of the dial, in percent of the gauge.</summary>
        public GaugeLocation PivotPoint { get; } = new GaugeLocation();
        public NamedCollection<CircularPointer> Pointers { get; }
        public NamedCollection<CircularScale> Scales { get; }
        public NamedCollection<CircularRange> Ranges { get; }
        public NamedCollection<Knob> Knobs { get; }

        internal override void SetContainer(GaugeContainer container)
        {
            base.SetContainer(container);
            Pointers.Attach(container);
            Scales.Attach(container);
            Ranges.Attach(container);
            Knobs.Attach(container);
        }
    }

    public class CircularScale : ScaleBase
    {
        /// <summary>Radius in percent of the gauge's smaller side.</summary>
        public float Radius { get; set; } = 37;
        /// <summary>Degrees clockwise from straight down where the scale starts.</summary>
        public float StartAngle { get; set; } = 20;
        public float SweepAngle { get; set; } = 320;
    }

    public class CircularPointer : PointerBase
    {
        public NeedleStyle NeedleStyle { get; set; }
    }

    public class CircularRange : NamedElement
    {
        public float BorderWidth { get; set; } = 1;
        public float DistanceFromScale { get; set; }
        public double StartValue { get; set; }
        public double EndValue { get; set; } = 100;
        public float StartWidth { get; set; } = 10;
        public float EndWidth { get; set; } = 10;
        public Color FillColor { get; set; } = Color.Lime;
        public Color FillGradientEndColor { get; set; } = Color.Red;
        public Placement Placement { get; set; } = Placement.Inside;
    }

    /// <summary>A knob turned with the mouse; it can be dragged unless Interactive is switched off.</summary>
    public class Knob : PointerBase
    {
        public Knob() { Interactive = true; Width = 60; }

        public Color CapFillColor { get; set; } = Color.Gainsboro;
        public Color CapFillGradientEndColor { get; set; } = Color.Gray;
        public float CapShadowOffset { get; set; } = 2;
        public KnobStyle KnobStyle { get; set; }
        public KnobStyle Style { get { return KnobStyle; } set { KnobStyle = value; } }
        public Color MarkerFillColor { get; set; } = Color.Red;
        public GradientType MarkerFillGradientType { get; set; }
        public float MarkerPosition { get; set; } = 36;
    }

    public class NumericIndicator : NamedElement
    {
        private double value;

        public double Value { get { return value; } set { this.value = value; Changed(); } }
        public GaugeLocation Location { get; } = new GaugeLocation();
        public GaugeSize Size { get; } = new GaugeSize();
        /// <summary>"" for the container, or e.g. "CircularGauges.Default" to sit in a gauge.</summary>
        public string Parent { get; set; } = "";
        public Color BackColor { get; set; } = Color.DimGray;
        public Color BackGradientEndColor { get; set; } = Color.Gray;
        public GradientType BackGradientType { get; set; }
        public Color BorderColor { get; set; } = Color.Gray;
        public int BorderWidth { get; set; } = 1;
        public Color DecimalColor { get; set; } = Color.LightGreen;
        public int Decimals { get; set; } = 2;
        public Color DigitColor { get; set; } = Color.LightGreen;
        public int Digits { get; set; } = 6;
        public string FormatString { get; set; } = "";
        public NumericIndicatorStyle IndicatorStyle { get; set; }
        public NumericIndicatorStyle Style { get { return IndicatorStyle; } set { IndicatorStyle = value; } }
        public Color LedDimColor { get; set; } = Color.FromArgb(64, 64, 64);
        public bool ShowDecimalPoint { get; set; }
        public bool ShowLeadingZeros { get; set; }

        /// <summary>The text shown: FormatString ("N", "F" take Decimals places) or Decimals places.</summary>
        internal string Text()
        {
            string format = FormatString;
            if (string.IsNullOrEmpty(format)) format = "F" + Math.Max(0, Decimals);
            else if (format.Length == 1 && char.IsLetter(format[0])) format += Math.Max(0, Decimals);
            string s;
            try { s = value.ToString(format); }
            catch (FormatException) { s = value.ToString(); }
            if (ShowLeadingZeros && s.Length < Digits) s = s.StartsWith("-") ? "-" + s.Substring(1).PadLeft(Digits - 1, '0') : s.PadLeft(Digits, '0');
            return s;
        }
    }

    public class GaugeLabel : NamedElement
    {
        public GaugeLocation Location { get; } = new GaugeLocation();
        public GaugeSize Size { get; } = new GaugeSize();
        public string Parent { get; set; } = "";
        public Color BackColor { get; set; } = Color.Transparent;
        public Color BackGradientEndColor { get; set; } = Color.Empty;
        public ContentAlignment TextAlignment { get; set; } = ContentAlignment.TopLeft;
    }

    /// <summary>A named input value of the container.</summary>
    public class InputValue : NamedElement
    {
    }
}
