// Stand-in for Dundas Chart for Windows Forms: the chart control. It holds its areas, series,
// legends and titles and paints them simply (columns, bars, areas, doughnuts); Printing paints the
// same picture onto any Graphics or a PrintDocument.
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Drawing.Printing;
using System.Windows.Forms;

namespace Dundas.Charting.WinControl
{
    public class Chart : Control, ISupportInitialize
    {
        public Chart()
        {
            SetStyle(ControlStyles.OptimizedDoubleBuffer | ControlStyles.ResizeRedraw | ControlStyles.SupportsTransparentBackColor, true);
            BackColor = Color.White;
            ChartAreas = new ChartAreaCollection { Owner = this };
            Series = new SeriesCollection { Owner = this };
            Legends = new LegendCollection { Owner = this };
            Titles = new TitleCollection { Owner = this };
            Printing = new ChartPrinting(this);
        }

        public ChartAreaCollection ChartAreas { get; }
        public SeriesCollection Series { get; }
        public LegendCollection Legends { get; }
        public TitleCollection Titles { get; }
        public ChartPrinting Printing { get; }
        public BorderSkin BorderSkin { get; } = new BorderSkin();
        public Color BorderLineColor { get; set; } = Color.Empty;
        public Color BackGradientEndColor { get; set; } = Color.Empty;
        public ChartColorPalette Palette { get; set; } = ChartColorPalette.Pastel;
        public Color[] PaletteCustomColors { get; set; } = new Color[0];

        public void BeginInit() { }
        public void EndInit() { Invalidate(); }

        /// <summary>Where each point was drawn on screen, for its tooltip.</summary>
        internal readonly List<KeyValuePair<GraphicsPath, DataPoint>> DrawnPoints = new List<KeyValuePair<GraphicsPath, DataPoint>>();
        private ToolTip toolTip;
        private string shownTip = "";

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            foreach (var drawn in DrawnPoints) drawn.Key.Dispose();
            DrawnPoints.Clear();
            new ChartPainter(this) { Drawn = DrawnPoints }.Paint(e.Graphics, ClientRectangle);
        }

        /// <summary>Shows the ToolTip of the point under the mouse.</summary>
        protected override void OnMouseMove(MouseEventArgs e)
        {
            string tip = "";
            foreach (var drawn in DrawnPoints)
                if (!string.IsNullOrEmpty(drawn.Value.ToolTip) && drawn.Key.IsVisible(e.Location)) tip = drawn.Value.ToolTip;
            if (tip != shownTip)
            {
                if (toolTip == null) toolTip = new ToolTip();
                toolTip.SetToolTip(this, tip);
                shownTip = tip;
            }
            base.OnMouseMove(e);
        }
    }

    public class ChartPrinting
    {
        private readonly Chart chart;
        private PrintDocument document;

        internal ChartPrinting(Chart chart) { this.chart = chart; }

        /// <summary>Paints the chart into the given rectangle of any Graphics (screen, bitmap, printer).</summary>
        public void PrintPaint(Graphics graphics, Rectangle position)
        {
            new ChartPainter(chart).Paint(graphics, position);
        }

        /// <summary>A document printing the chart on one page, scaled into the margins.</summary>
        public PrintDocument PrintDocument
        {
            get
            {
                if (document == null)
                {
                    document = new PrintDocument();
                    document.PrintPage += (s, e) =>
                    {
                        Rectangle m = e.MarginBounds;
                        float scale = System.Math.Min(1f, System.Math.Min((float)m.Width / System.Math.Max(1, chart.Width), (float)m.Height / System.Math.Max(1, chart.Height)));
                        var r = new Rectangle(m.X, m.Y, (int)(System.Math.Max(1, chart.Width) * scale), (int)(System.Math.Max(1, chart.Height) * scale));
                        PrintPaint(e.Graphics, r);
                        e.HasMorePages = false;
                    };
                }
                return document;
            }
        }
    }
}
