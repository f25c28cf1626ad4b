// Stand-in for ICreate.Controls.Bars' TaskBar: a titled panel listing its TaskBarItems (items whose
// Parent it is) one under another in Index order; clicking the title closes it to the title row
// or opens it again to ExpandedHeight.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Linq;
using System.Windows.Forms;

namespace ICreate.Controls.Bars
{
    public class TaskBar : Panel, ISupportInitialize
    {
        private const int TitleHeight = 26;
        private const int ItemHeight = 22;
        private bool collapsed, initializing;
        private int expandedHeight = 100;

        public TaskBar()
        {
            SetStyle(ControlStyles.OptimizedDoubleBuffer | ControlStyles.ResizeRedraw | ControlStyles.UserPaint | ControlStyles.AllPaintingInWmPaint, true);
        }

        public bool Animate { get; set; }
        public int NumberOfDesignTimeItems { get; set; }
        public TaskBarStyle Style { get; set; }
        public Font TitleFont { get; set; }
        public Image TitleImage { get; set; }
        public Image Watermark { get; set; }
        public Rectangle WatermarkBounds { get; set; }

        public int ExpandedHeight { get => expandedHeight; set { expandedHeight = value; if (!collapsed && !initializing) Height = value; } }

        public void BeginInit() { initializing = true; }
        public void EndInit() { initializing = false; if (!collapsed) Height = expandedHeight; PerformLayout(); }

        protected override void OnControlAdded(ControlEventArgs e) { base.OnControlAdded(e); PerformLayout(); }

        protected override void OnLayout(LayoutEventArgs e)
        {
            base.OnLayout(e);
            int y = TitleHeight + Padding.Top;
            foreach (var item in Controls.OfType<TaskBarItem>().OrderBy(i => i.Index))
            {
                if (!item.Visible) continue;
                item.Bounds = new Rectangle(Padding.Left, y, Math.Max(0, Width - Padding.Horizontal), ItemHeight);
                y += ItemHeight + 2;
            }
        }

        private Rectangle TitleRect => new Rectangle(0, 0, Width, TitleHeight);

        protected override void OnMouseClick(MouseEventArgs e)
        {
            base.OnMouseClick(e);
            if (e.Button != MouseButtons.Left || !TitleRect.Contains(e.Location)) return;
            collapsed = !collapsed;
            Height = collapsed ? TitleHeight : expandedHeight;
            Invalidate();
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            var g = e.Graphics;
            using (var b = new SolidBrush(Color.FromArgb(239, 243, 250))) g.FillRectangle(b, ClientRectangle);
            if (Watermark != null && WatermarkBounds.Width > 0)
                g.DrawImage(Watermark, new Rectangle(Width - WatermarkBounds.Width - 4, Height - WatermarkBounds.Height - 4, WatermarkBounds.Width, WatermarkBounds.Height));
            using (var b = new LinearGradientBrush(new Rectangle(0, 0, Width + 1, TitleHeight + 1), Color.FromArgb(227, 239, 255), Color.FromArgb(173, 209, 255), 90f))
                g.FillRectangle(b, TitleRect);
            int x = 6;
            if (TitleImage != null)
            {
                int s = Math.Min(TitleHeight - 4, Math.Max(TitleImage.Width, TitleImage.Height));
                g.DrawImage(TitleImage, new Rectangle(x, (TitleHeight - s) / 2, s, s));
                x += s + 4;
            }
            TextRenderer.DrawText(g, Text ?? "", TitleFont ?? Font, new Rectangle(x, 0, Width - x - 6, TitleHeight), Color.FromArgb(21, 66, 139),
                TextFormatFlags.Left | TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis);
            g.DrawRectangle(SystemPens.ControlDark, 0, 0, Width - 1, Height - 1);
            base.OnPaint(e);
        }
    }

    /// <summary>A link-like entry of a TaskBar: set its Parent to the bar; Index orders it.</summary>
    public class TaskBarItem : CommandItem
    {
        private int index;

        public TaskBarItem()
        {
            BackColor = Color.Transparent;
            Cursor = Cursors.Hand;
            TextAlign = ContentAlignment.MiddleLeft;
            TabStop = false;
            HotTrackForeColor = Color.FromArgb(21, 66, 139);
        }

        public int Index { get => index; set { index = value; Parent?.PerformLayout(); } }
    }
}
