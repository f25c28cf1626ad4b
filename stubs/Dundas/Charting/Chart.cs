// Stand-in for Dundas Chart for Windows Forms: the chart control. It holds its areas, series,
// legends and titles and paints them simply (columns, bars, areas, doughnuts); Printing paints the
// same picture onto any Graphics or a PrintDocument.
using System.ComponentModel;
using System.Drawing;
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

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            new ChartPainter(this).Paint(e.Graphics, ClientRectangle);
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
