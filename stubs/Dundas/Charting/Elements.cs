// Stand-in for Dundas Chart for Windows Forms: chart areas, axes, series, data points, legends and
// titles. They keep every value the code sets; the chart paints from them.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;

namespace Dundas.Charting.WinControl
{
    public abstract class ChartElement
    {
        public string Name { get; set; }
        internal Chart Chart { get; set; }
    }

    public class ChartArea : ChartElement
    {
        public ChartArea()
        {
            AxisX = new Axis { Area = this };
            AxisY = new Axis { Area = this };
            AxisX2 = new Axis { Area = this };
            AxisY2 = new Axis { Area = this };
        }

        public Axis AxisX { get; }
        public Axis AxisY { get; }
        public Axis AxisX2 { get; }
        public Axis AxisY2 { get; }
        public ChartArea3DStyle Area3DStyle { get; } = new ChartArea3DStyle();
        public Color BackColor { get; set; } = Color.Empty;
        public Color BackGradientEndColor { get; set; } = Color.Empty;
        public Color BorderColor { get; set; } = Color.Black;
        public ChartDashStyle BorderStyle { get; set; } = ChartDashStyle.NotSet;

        /// <summary>Applies the current series data: the chart repaints with fresh axis scales.</summary>
        public void ReCalc() { Chart?.Invalidate(); }

        /// <summary>Set by ChartDataTableHelper: a table of the area's values is drawn below it.</summary>
        internal bool ShowDataTable { get; set; }
    }

    public class ChartArea3DStyle
    {
        public bool Enable3D { get; set; }
        public LightStyle Light { get; set; } = LightStyle.None;
    }

    public class Axis
    {
        public AxisEnabled Enabled { get; set; } = AxisEnabled.Auto;
        public LabelStyle LabelStyle { get; } = new LabelStyle();
        public Color LineColor { get; set; } = Color.Black;
        public Grid MajorGrid { get; } = new Grid { Enabled = true, LineColor = Color.Silver };
        public TickMark MajorTickMark { get; } = new TickMark { Enabled = true };
        public Grid MinorGrid { get; } = new Grid();
        public TickMark MinorTickMark { get; } = new TickMark();
        public bool Margin { get; set; } = true;
        public StringAlignment TitleAlignment { get; set; } = StringAlignment.Center;
        public Color TitleColor { get; set; } = Color.Black;
        private double maximum = double.NaN;
        internal ChartArea Area;

        /// <summary>NaN means "from the data".</summary>
        public double Maximum { get { return maximum; } set { maximum = value; Area?.Chart?.Invalidate(); } }
    }

    public class LabelStyle
    {
        public bool Enabled { get; set; } = true;
        public Color FontColor { get; set; } = Color.Black;
        public string Format { get; set; } = "";
        public double Interval { get; set; }
        public double IntervalOffset { get; set; }
        public DateTimeIntervalType IntervalOffsetType { get; set; }
        public DateTimeIntervalType IntervalType { get; set; }
    }

    public class Grid
    {
        public bool Enabled { get; set; }
        public double Interval { get; set; }
        public double IntervalOffset { get; set; }
        public DateTimeIntervalType IntervalOffsetType { get; set; }
        public DateTimeIntervalType IntervalType { get; set; }
        public Color LineColor { get; set; } = Color.Black;
        public ChartDashStyle LineStyle { get; set; } = ChartDashStyle.Solid;
    }

    public class TickMark : Grid
    {
        public TickMarkStyle Style { get; set; } = TickMarkStyle.Outside;
    }

    public class Series : ChartElement
    {
        private readonly Dictionary<string, string> attributes = new Dictionary<string, string>();

        public Series() { Points = new DataPointCollection { Series = this }; }
        public Series(string name) : this() { Name = name; }

        public DataPointCollection Points { get; }
        public string ChartArea { get; set; } = "Default";
        public SeriesChartType Type { get; set; } = SeriesChartType.Column;

        /// <summary>The chart type by name, e.g. "StackedColumn" or "Doughnut".</summary>
        public string ChartType
        {
            get { return Type.ToString(); }
            // Enum.Parse here knows only the six names in SeriesChartType, so a chart type name
            // the real library accepts, such as "Line" or "Pie", throws ArgumentException in this
            // stub.
            set { Type = (SeriesChartType)Enum.Parse(typeof(SeriesChartType), value, true); }
        }

        public Color Color { get; set; } = Color.Empty;
        public Color BorderColor { get; set; } = Color.Empty;
        public int BorderWidth { get; set; } = 1;
        public ChartDashStyle BorderStyle { get; set; } = ChartDashStyle.Solid;
        public int ShadowOffset { get; set; }
        public Color FontColor { get; set; } = Color.Black;
        public bool ShowLabelAsValue { get; set; }

        /// <summary>Named custom attributes, e.g. series["StackedGroupName"].</summary>
        public string this[string name]
        {
            get { string v; return attributes.TryGetValue(name, out v) ? v : ""; }
            set { attributes[name] = value; Chart?.Invalidate(); }
        }

        /// <summary>All custom attributes as "Name=Value, Name2=Value2".</summary>
        public string CustomAttributes
        {
            get { return string.Join(", ", attributes.Select(a => a.Key + "=" + a.Value)); }
            set
            {
                attributes.Clear();
                foreach (var pair in (value ?? "").Split(','))
                {
                    int eq = pair.IndexOf('=');
                    if (eq > 0) attributes[pair.Substring(0, eq).Trim()] = pair.Substring(eq + 1).Trim();
                }
            }
        }
    }

    public class DataPoint
    {
        private double xValue;
        private bool empty;
        internal double[] Y = { 0 };
        internal Series Series;

        public DataPoint(double xValue, double yValue) { this.xValue = xValue; Y = new[] { yValue }; }

        private void Changed() { Series?.Chart?.Invalidate(); }

        public double XValue { get { return xValue; } set { xValue = value; Changed(); } }

        /// <summary>The Y values; the code writes into this array (YValues(0) = v), so handing it out
        /// repaints the chart.</summary>
        public double[] YValues { get { Changed(); return Y; } set { Y = value ?? new double[] { 0 }; Changed(); } }

        public string AxisLabel { get; set; } = "";
        /// <summary>An empty point keeps its place but is not drawn.</summary>
        public bool Empty { get { return empty; } set { empty = value; Changed(); } }
        public string ToolTip { get; set; } = "";
        public Color BorderColor { get; set; } = Color.Empty;
        public Font Font { get; set; }
        /// <summary>Empty means the series' font colour.</summary>
        public Color FontColor { get; set; } = Color.Empty;
        public bool ShowInLegend { get; set; } = true;
        public bool ShowLabelAsValue { get; set; }
    }

    public class Legend : ChartElement
    {
        public StringAlignment Alignment { get; set; } = StringAlignment.Near;
        public int AutoFitMinFontSize { get; set; } = 7;
        public bool AutoFitText { get; set; } = true;
        public Color BackColor { get; set; } = Color.Empty;
        public ChartImageWrapMode BackImageMode { get; set; }
        public Color BorderColor { get; set; } = Color.Empty;
        public LegendDocking Docking { get; set; } = LegendDocking.Right;
        public bool Enabled { get; set; } = true;
        public bool EquallySpacedItems { get; set; }
        public Font Font { get; set; } = new Font("Microsoft Sans Serif", 8f);
        public Color FontColor { get; set; } = Color.Black;
        public Color HeaderSeparatorColor { get; set; } = Color.Black;
        public Color ItemColumnSeparatorColor { get; set; } = Color.Black;
        public LegendStyle LegendStyle { get; set; } = LegendStyle.Table;
        /// <summary>Largest share of the chart, in percent, the legend may take.</summary>
        public float MaxAutoSize { get; set; } = 50f;
        public Color ShadowColor { get; set; } = Color.FromArgb(128, Color.Black);
        public int ShadowOffset { get; set; }
        public LegendTableStyle TableStyle { get; set; }
        public Color TitleColor { get; set; } = Color.Black;
        public Font TitleFont { get; set; }
        public Color TitleSeparatorColor { get; set; } = Color.Black;
    }

    public class Title : ChartElement
    {
        private string text = "";
        public string Text { get { return text; } set { text = value ?? ""; Chart?.Invalidate(); } }
        public Font Font { get; set; } = new Font("Microsoft Sans Serif", 8f);
        public Color Color { get; set; } = Color.Black;
        public ContentAlignment Alignment { get; set; } = ContentAlignment.MiddleCenter;
        public Docking Docking { get; set; } = Docking.Top;
        public bool DockInsideChartArea { get; set; } = true;
        /// <summary>Name of the chart area the title sits by; empty for the whole chart.</summary>
        public string DockToChartArea { get; set; } = "";
    }

    public class BorderSkin
    {
        public Color FrameBackColor { get; set; } = Color.Gray;
        public Color FrameBackGradientEndColor { get; set; } = Color.Gray;
        public Color FrameBorderColor { get; set; } = Color.Black;
        public Color PageColor { get; set; } = Color.White;
        public BorderSkinStyle SkinStyle { get; set; } = BorderSkinStyle.None;
    }
}
