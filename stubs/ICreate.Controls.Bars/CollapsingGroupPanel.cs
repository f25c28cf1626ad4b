// Stand-in for ICreate.Controls.Bars' CollapsingGroupPanel: a panel with a header that opens and
// closes it (Expand/Collapse/Collapsed: the header only, or ExpandedHeight), painted with the
// designer's brushes and pens, a footer while open (ShowFooter), and per-control flags: SetInvisible hides a control,
// SetLabel gives it a tip, SetTextOnFooter the footer text shown while the mouse is over it.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace ICreate.Controls.Bars
{
    public class CollapsingGroupPanel : Panel, ISupportInitialize
    {
        private const int HeaderHeight = 30;
        private const int FooterHeight = 20;
        private readonly Dictionary<Control, bool> invisible = new Dictionary<Control, bool>();
        private readonly Dictionary<Control, bool> hideHighlight = new Dictionary<Control, bool>();
        private readonly Dictionary<Control, string> footerTexts = new Dictionary<Control, string>();
        private readonly ToolTip labels = new ToolTip();
        private bool collapsed, initializing, showFooter = true;
        private int expandedHeight = 100;
        private string hoverFooter;

        public CollapsingGroupPanel()
        {
            SetStyle(ControlStyles.OptimizedDoubleBuffer | ControlStyles.ResizeRedraw | ControlStyles.UserPaint | ControlStyles.AllPaintingInWmPaint, true);
        }

        public bool Animate { get; set; }
        public int BorderWidth { get; set; } = 1;
        public int ExpandedWidth { get; set; }
        public Rectangle WatermarkBounds { get; set; }

        public string HeaderText { get; set; } = "";
        public Font HeaderFont { get; set; }
        public Image HeaderImage { get; set; }
        public BrushDefinition HeaderBrush { get; set; }
        public BrushDefinition HeaderLineBrush { get; set; }
        public PenDefinition HeaderBorderPen { get; set; }

        public BrushDefinition BodyBrush { get; set; }
        public PenDefinition BodyBorderPen { get; set; }
        public PenDefinition BorderPen { get; set; }

        public string FooterText { get; set; } = "";
        /// <summary>Kept for the designers; the footer shows only while the panel is open.</summary>
        public string FooterTextCollapsed { get; set; } = "";
        public Font FooterFont { get; set; }
        public Image FooterImage { get; set; }
        public BrushDefinition FooterBrush { get; set; }
        public BrushDefinition FooterLineBrush { get; set; }
        public PenDefinition FooterBorderPen { get; set; }
        public bool ShowFooter { get => showFooter; set { showFooter = value; ApplyHeight(); Invalidate(); } }

        /// <summary>Font of the labels given with SetLabel.</summary>
        public Font LabelFont { get; set; }

        /// <summary>Height when open; the panel takes it at once unless it is collapsed.</summary>
        public int ExpandedHeight { get => expandedHeight; set { expandedHeight = value; ApplyHeight(); } }

        public bool Collapsed { get => collapsed; set { collapsed = value; ApplyHeight(); Invalidate(); } }

        public void Expand() => Collapsed = false;
        public void Collapse() => Collapsed = true;

        public void BeginInit() { initializing = true; }
        public void EndInit() { initializing = false; ApplyHeight(); }

        private void ApplyHeight()
        {
            if (initializing) return;
            Height = collapsed ? HeaderHeight : expandedHeight;
        }

        public void SetInvisible(Control control, bool value)
        {
            invisible[control] = value;
            control.Visible = !value;
        }

        public bool GetInvisible(Control control) => invisible.TryGetValue(control, out var v) && v;

        public void SetHideHighlight(Control control, bool value) => hideHighlight[control] = value;

        public void SetLabel(Control control, string text) => labels.SetToolTip(control, text ?? "");

        public void SetTextOnFooter(Control control, string text) => footerTexts[control] = text;

        protected override void OnControlAdded(ControlEventArgs e)
        {
            base.OnControlAdded(e);
            e.Control.MouseEnter += ChildMouseEnter;
            e.Control.MouseLeave += ChildMouseLeave;
        }

        protected override void OnControlRemoved(ControlEventArgs e)
        {
            base.OnControlRemoved(e);
            e.Control.MouseEnter -= ChildMouseEnter;
            e.Control.MouseLeave -= ChildMouseLeave;
        }

        private void ChildMouseEnter(object sender, EventArgs e)
        {
            if (footerTexts.TryGetValue((Control)sender, out var text) && !string.IsNullOrEmpty(text)) { hoverFooter = text; InvalidateFooter(); }
        }

        private void ChildMouseLeave(object sender, EventArgs e) { hoverFooter = null; InvalidateFooter(); }

        private void InvalidateFooter() { if (showFooter && !collapsed) Invalidate(FooterRect); }

        private Rectangle HeaderRect => new Rectangle(0, 0, Width, HeaderHeight);
        private Rectangle FooterRect => new Rectangle(0, Height - FooterHeight, Width, FooterHeight);

        protected override void OnMouseClick(MouseEventArgs e)
        {
            base.OnMouseClick(e);
            if (e.Button == MouseButtons.Left && HeaderRect.Contains(e.Location)) Collapsed = !Collapsed;
        }

        protected override void OnMouseMove(MouseEventArgs e)
        {
            base.OnMouseMove(e);
            Cursor = HeaderRect.Contains(e.Location) ? Cursors.Hand : Cursors.Default;
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            var g = e.Graphics;
            bool footer = showFooter && !collapsed;
            var body = new Rectangle(0, HeaderHeight, Width, Math.Max(0, Height - HeaderHeight - (footer ? FooterHeight : 0)));
            BodyBrush?.Fill(g, body);
            BodyBorderPen?.Draw(g, body);

            var header = HeaderRect;
            if (HeaderBrush != null) HeaderBrush.Fill(g, header);
            else g.FillRectangle(SystemBrushes.ControlLight, header);
            HeaderLineBrush?.Fill(g, new Rectangle(0, header.Bottom - 1, Width, 1));
            HeaderBorderPen?.Draw(g, header);
            int x = 6;
            if (HeaderImage != null)
            {
                int s = Math.Min(HeaderHeight - 6, Math.Max(HeaderImage.Width, HeaderImage.Height));
                g.DrawImage(HeaderImage, new Rectangle(x, (HeaderHeight - s) / 2, s, s));
                x += s + 4;
            }
            TextRenderer.DrawText(g, HeaderText ?? "", HeaderFont ?? Font, new Rectangle(x, 0, Width - x - 22, HeaderHeight), ForeColor,
                TextFormatFlags.Left | TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis);
            DrawChevron(g, new Rectangle(Width - 20, (HeaderHeight - 12) / 2, 12, 12));

            if (footer)
            {
                var fr = FooterRect;
                FooterBrush?.Fill(g, fr);
                FooterLineBrush?.Fill(g, new Rectangle(0, fr.Y, Width, 1));
                FooterBorderPen?.Draw(g, fr);
                int fx = 4;
                if (FooterImage != null) { g.DrawImage(FooterImage, new Rectangle(fx, fr.Y + 2, FooterHeight - 4, FooterHeight - 4)); fx += FooterHeight; }
                string text = hoverFooter ?? FooterText;
                TextRenderer.DrawText(g, text ?? "", FooterFont ?? Font, new Rectangle(fx, fr.Y, Width - fx - 4, FooterHeight), ForeColor,
                    TextFormatFlags.Left | TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis);
            }
            BorderPen?.Draw(g, ClientRectangle);
            base.OnPaint(e);
        }

        private void DrawChevron(Graphics g, Rectangle r)
        {
            int cx = r.X + r.Width / 2, cy = r.Y + r.Height / 2;
            var pts = collapsed
                ? new[] { new Point(cx - 4, cy - 2), new Point(cx, cy + 2), new Point(cx + 4, cy - 2) }
                : new[] { new Point(cx - 4, cy + 2), new Point(cx, cy - 2), new Point(cx + 4, cy + 2) };
            using (var p = new Pen(ForeColor, 2)) g.DrawLines(p, pts);
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing) labels.Dispose();
            base.Dispose(disposing);
        }
    }
}
