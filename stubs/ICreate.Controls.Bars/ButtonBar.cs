// Stand-in for ICreate.Controls.Bars' ButtonBar: a panel that lines up the ButtonBarButtons and
// ButtonBarSeparators whose Parent it is, in Index order, left-aligned (right-aligned with
// ButtonBarPosition.Right). Buttons that do not fit go to a "»" menu that lists their MenuText.
// Other controls added to it keep their own places; the buttons use the room beside them.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Linq;
using System.Windows.Forms;

namespace ICreate.Controls.Bars
{
    public class ButtonBar : Panel, ISupportInitialize
    {
        private readonly ToolTip tips = new ToolTip();
        private readonly Button overflow = new Button { Text = "»", FlatStyle = FlatStyle.Flat, Width = 20, Visible = false, TabStop = false };
        private readonly ContextMenuStrip overflowMenu = new ContextMenuStrip();
        private ButtonBarPosition position = ButtonBarPosition.Auto;
        private ButtonBarStyle style = ButtonBarStyle.Normal;
        private bool initializing;

        public ButtonBar()
        {
            SetStyle(ControlStyles.OptimizedDoubleBuffer | ControlStyles.ResizeRedraw, true);
            Dock = DockStyle.Top; // where the designer leaves Dock unset, the bar sits on top of its parent
            overflow.FlatAppearance.BorderSize = 0;
            overflow.Click += (s, e) => ShowOverflowMenu();
            Controls.Add(overflow);
        }

        public ButtonBarPosition ButtonBarPosition { get => position; set { position = value; PerformLayout(); } }
        public Position MenuPosition { get; set; } = Position.Bottom;
        public ButtonBarStyle Style { get => style; set { style = value; Invalidate(); } }
        public int NumberOfDesignTimeItems { get; set; }
        public bool Animate { get; set; }
        public bool SmallImages { get; set; }
        public ImageList ImageSmallList { get; set; }

        public Color ButtonBackColor { get; set; } = Color.Empty;
        public Color ActiveBackColor { get; set; } = Color.Empty;
        public Color ActiveForeColor { get; set; } = Color.Empty;
        public Color HotBackColor { get; set; } = Color.Empty;
        public Color HotForeColor { get; set; } = Color.Empty;
        public Color PressedBackColor { get; set; } = Color.Empty;
        public Color PressedForeColor { get; set; } = Color.Empty;
        public Color CheckedBackColor { get; set; } = Color.Empty;
        public Color CheckedForeColor { get; set; } = Color.Empty;

        public void BeginInit() { initializing = true; }
        public void EndInit() { initializing = false; PerformLayout(); }

        internal void SetTip(Control c, string tip) => tips.SetToolTip(c, tip);

        /// <summary>The bar's buttons and separators in Index order.</summary>
        internal List<Control> Items =>
            Controls.Cast<Control>().Where(c => c is ButtonBarButton || c is ButtonBarSeparator)
                .OrderBy(c => c is ButtonBarButton b ? b.Index : ((ButtonBarSeparator)c).Index).ToList();

        protected override void OnControlAdded(ControlEventArgs e) { base.OnControlAdded(e); PerformLayout(); }
        protected override void OnControlRemoved(ControlEventArgs e) { base.OnControlRemoved(e); PerformLayout(); }

        protected override void OnLayout(LayoutEventArgs e)
        {
            base.OnLayout(e);
            if (initializing) return;
            var items = Items.Where(c => !(c is ButtonBarButton b) || b.ShownInBar).ToList();
            Rectangle r = Rectangle.Inflate(ClientRectangle, -2, -2);
            // Other controls on the bar (a search box, say) keep their places; the buttons use the room beside them.
            var others = Controls.Cast<Control>().Where(c => c.Visible && c != overflow && !(c is ButtonBarButton) && !(c is ButtonBarSeparator)).ToList();
            if (others.Count > 0)
            {
                if (position == ButtonBarPosition.Right) { int left = Math.Max(r.X, others.Max(c => c.Right) + 4); r = new Rectangle(left, r.Y, Math.Max(0, r.Right - left), r.Height); }
                else r.Width = Math.Max(0, Math.Min(r.Right, others.Min(c => c.Left) - 4) - r.X);
            }
            int h = Math.Max(0, r.Height);
            var widths = items.Select(c => c is ButtonBarButton b ? b.GetContentSize(h).Width : 8).ToList();
            int total = widths.Sum() + 2 * Math.Max(0, items.Count - 1);
            int room = r.Width;
            bool overflowing = total > room;
            if (overflowing) room -= overflow.Width + 2;
            int count = items.Count;
            if (overflowing)
            {
                int used = 0;
                for (count = 0; count < items.Count && used + widths[count] <= room; count++) used += widths[count] + 2;
                total = Math.Max(0, used - 2);
            }
            int x = position == ButtonBarPosition.Right ? r.Right - total - (overflowing ? overflow.Width + 2 : 0) : r.X;
            for (int i = 0; i < items.Count; i++)
            {
                var c = items[i];
                c.Visible = i < count;
                if (i >= count) continue;
                c.Bounds = new Rectangle(x, r.Y, widths[i], h);
                x += widths[i] + 2;
            }
            foreach (var b in Items.OfType<ButtonBarButton>().Where(b => !b.ShownInBar)) b.Visible = false;
            overflow.Visible = overflowing;
            if (overflowing) overflow.Bounds = new Rectangle(x, r.Y, overflow.Width, h);
        }

        private void ShowOverflowMenu()
        {
            overflowMenu.Items.Clear();
            foreach (var b in Items.OfType<ButtonBarButton>().Where(b => b.ShownInBar && !((Control)b).Visible))
            {
                var button = b;
                var item = new ToolStripMenuItem(string.IsNullOrEmpty(b.MenuText) ? b.Text : b.MenuText, b.Image, (s, e) => button.RaiseClick()) { Enabled = b.Enabled };
                overflowMenu.Items.Add(item);
            }
            var at = MenuPosition == Position.Top ? new Point(0, 0) : new Point(0, overflow.Height);
            overflowMenu.Show(overflow, at, MenuPosition == Position.Top ? ToolStripDropDownDirection.AboveRight : ToolStripDropDownDirection.BelowRight);
        }

        protected override void OnPaintBackground(PaintEventArgs e)
        {
            base.OnPaintBackground(e);
            if (style == ButtonBarStyle.Normal || ClientRectangle.Height <= 0) return;
            Color top = style == ButtonBarStyle.Office2007 || style == ButtonBarStyle.Office2003XPCommandBar ? Color.FromArgb(227, 239, 255) : SystemColors.ControlLightLight;
            using (var b = new LinearGradientBrush(ClientRectangle, top, BackColor, 90f)) e.Graphics.FillRectangle(b, ClientRectangle);
            e.Graphics.DrawLine(SystemPens.ControlDark, 0, 0, Width, 0);
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing) { tips.Dispose(); overflowMenu.Dispose(); }
            base.Dispose(disposing);
        }
    }

    /// <summary>A button of a ButtonBar: set its Parent to the bar. Index orders it on the bar.</summary>
    public class ButtonBarButton : CommandItem
    {
        private int index;
        private string tip;
        private bool shown = true;

        public ButtonBarButton()
        {
            BackColor = Color.Transparent;
            TabStop = false;
        }

        public int Index { get => index; set { index = value; Bar?.PerformLayout(); } }
        /// <summary>The text the bar's overflow menu shows for this button.</summary>
        public string MenuText { get; set; }
        public string Tip { get => tip; set { tip = value; Bar?.SetTip(this, value); } }

        /// <summary>Visible as the code sets it; the bar hides a shown button only while it does not fit.</summary>
        public new bool Visible { get => shown; set { shown = value; base.Visible = value; Bar?.PerformLayout(); } }
        internal bool ShownInBar => shown;

        private ButtonBar Bar => Parent as ButtonBar;

        /// <summary>Click from the bar's overflow menu, where the button itself is hidden.</summary>
        internal void RaiseClick() => OnClick(EventArgs.Empty);

        protected override void OnParentChanged(EventArgs e)
        {
            base.OnParentChanged(e);
            if (tip != null) Bar?.SetTip(this, tip);
        }

        protected override void OnTextChanged(EventArgs e) { base.OnTextChanged(e); Bar?.PerformLayout(); }

        protected override int MaxImageSize => Bar != null && Bar.SmallImages ? 16 : 0;
        protected override Font CurrentFont => Font;

        protected override Color CurrentBackColor
        {
            get
            {
                var bar = Bar;
                if (bar == null) return base.CurrentBackColor;
                if (pressed && !bar.PressedBackColor.IsEmpty) return bar.PressedBackColor;
                if (hot && !bar.HotBackColor.IsEmpty) return bar.HotBackColor;
                if (Focused && !bar.ActiveBackColor.IsEmpty) return bar.ActiveBackColor;
                return bar.ButtonBackColor.IsEmpty ? BackColor : bar.ButtonBackColor;
            }
        }

        protected override Color CurrentForeColor
        {
            get
            {
                var bar = Bar;
                if (bar == null) return base.CurrentForeColor;
                if (pressed && !bar.PressedForeColor.IsEmpty) return bar.PressedForeColor;
                if (hot && !bar.HotForeColor.IsEmpty) return bar.HotForeColor;
                if (Focused && !bar.ActiveForeColor.IsEmpty) return bar.ActiveForeColor;
                return ForeColor;
            }
        }
    }

    /// <summary>A thin divider between a ButtonBar's buttons.</summary>
    public class ButtonBarSeparator : Control
    {
        private int index;
        public ButtonBarSeparator() { TabStop = false; Width = 8; }
        public int Index { get => index; set { index = value; Parent?.PerformLayout(); } }

        protected override void OnPaint(PaintEventArgs e)
        {
            int x = Width / 2;
            e.Graphics.DrawLine(SystemPens.ControlDark, x, 3, x, Height - 4);
            e.Graphics.DrawLine(SystemPens.ControlLightLight, x + 1, 3, x + 1, Height - 4);
            base.OnPaint(e);
        }
    }
}
