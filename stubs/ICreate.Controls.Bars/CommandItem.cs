// Stand-in for ICreate.Controls.Bars' command items: CommandItem (a Button that paints its image,
// scaled to fit, and its text itself, with hot-tracking), CommandLink (borderless, link-like) and
// CommandButton (a framed button that can stay checked).
using System;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Text;
using System.Windows.Forms;

namespace ICreate.Controls.Bars
{
    public class CommandItem : Button, ISupportInitialize
    {
        protected bool hot, pressed;

        public CommandItem()
        {
            SetStyle(ControlStyles.UserPaint | ControlStyles.AllPaintingInWmPaint | ControlStyles.OptimizedDoubleBuffer | ControlStyles.ResizeRedraw, true);
            TextImageRelation = TextImageRelation.ImageBeforeText;
        }

        public Color HotTrackForeColor { get; set; } = Color.Empty;
        public Color HotTrackBackColor { get; set; } = Color.Empty;
        public Color PressedBackColor { get; set; } = Color.Empty;
        public TextRenderingHint TextRenderingHint { get; set; } = TextRenderingHint.SystemDefault;

        public virtual void BeginInit() { }
        public virtual void EndInit() { }

        protected virtual bool IsChecked => false;
        protected virtual bool DrawFrame => false;
        protected virtual Color CurrentBackColor =>
            (pressed || IsChecked) && !PressedBackColor.IsEmpty ? PressedBackColor : hot && !HotTrackBackColor.IsEmpty ? HotTrackBackColor : BackColor;
        protected virtual Color CurrentForeColor => hot && !HotTrackForeColor.IsEmpty ? HotTrackForeColor : ForeColor;
        protected virtual Font CurrentFont => Font;
        protected virtual TextImageRelation CurrentRelation => TextImageRelation;
        /// <summary>Largest image side drawn; 0 lets the image fill the room it has.</summary>
        protected virtual int MaxImageSize => 0;

        protected override void OnMouseEnter(EventArgs e) { hot = true; Invalidate(); base.OnMouseEnter(e); }
        protected override void OnMouseLeave(EventArgs e) { hot = pressed = false; Invalidate(); base.OnMouseLeave(e); }
        protected override void OnMouseDown(MouseEventArgs e) { if (e.Button == MouseButtons.Left) { pressed = true; Invalidate(); } base.OnMouseDown(e); }
        protected override void OnMouseUp(MouseEventArgs e) { pressed = false; Invalidate(); base.OnMouseUp(e); }

        /// <summary>The image's size once scaled down (never up) to fit the given room.</summary>
        protected Size FitImage(Size room)
        {
            if (Image == null) return Size.Empty;
            Size s = Image.Size;
            int max = MaxImageSize;
            if (max > 0) room = new Size(Math.Min(room.Width, max), Math.Min(room.Height, max));
            double f = Math.Min(1.0, Math.Min((double)room.Width / Math.Max(1, s.Width), (double)room.Height / Math.Max(1, s.Height)));
            return new Size(Math.Max(0, (int)(s.Width * f)), Math.Max(0, (int)(s.Height * f)));
        }

        /// <summary>Width and height the image and text need side by side or stacked.</summary>
        public virtual Size GetContentSize(int height)
        {
            var text = TextRenderer.MeasureText(Text ?? "", CurrentFont);
            if (string.IsNullOrEmpty(Text)) text = Size.Empty;
            bool stacked = CurrentRelation == TextImageRelation.ImageAboveText || CurrentRelation == TextImageRelation.TextAboveImage;
            var img = FitImage(new Size(int.MaxValue / 2, Math.Max(0, height - 8 - (stacked ? text.Height : 0))));
            if (stacked) return new Size(Math.Max(img.Width, text.Width) + 10, height);
            return new Size(img.Width + text.Width + (img.Width > 0 && text.Width > 0 ? 4 : 0) + 12, height);
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            var g = e.Graphics;
            g.TextRenderingHint = TextRenderingHint;
            Rectangle r = ClientRectangle;
            Color back = CurrentBackColor;
            if (back.A > 0)
                using (var b = new SolidBrush(back)) g.FillRectangle(b, r);
            else if (Parent != null)
                InvokePaintBackground(this, e);
            if (DrawFrame)
                ControlPaint.DrawBorder(g, r, hot || IsChecked ? SystemColors.Highlight : SystemColors.ControlDark, pressed || IsChecked ? ButtonBorderStyle.Inset : ButtonBorderStyle.Solid);
            else if (hot && Enabled && HotTrackBackColor.IsEmpty && this is ButtonBarButton)
                ControlPaint.DrawBorder(g, r, SystemColors.Highlight, ButtonBorderStyle.Solid);
            PaintContent(g, Rectangle.Inflate(r, -4, -3));
            if (Focused && ShowFocusCues && DrawFrame) ControlPaint.DrawFocusRectangle(g, Rectangle.Inflate(r, -3, -3));
        }

        protected void PaintContent(Graphics g, Rectangle r)
        {
            string text = Text ?? "";
            Font font = CurrentFont;
            Size ts = text.Length == 0 ? Size.Empty : TextRenderer.MeasureText(g, text, font);
            var rel = CurrentRelation;
            Rectangle imgRect = Rectangle.Empty, textRect = r;
            if (Image != null)
            {
                switch (rel)
                {
                    case TextImageRelation.ImageAboveText:
                    case TextImageRelation.TextAboveImage:
                        var isz = FitImage(new Size(r.Width, r.Height - ts.Height - (ts.Height > 0 ? 2 : 0)));
                        int top = r.Y + (r.Height - isz.Height - ts.Height - 2) / 2;
                        if (rel == TextImageRelation.ImageAboveText)
                        {
                            imgRect = new Rectangle(r.X + (r.Width - isz.Width) / 2, top, isz.Width, isz.Height);
                            textRect = new Rectangle(r.X, imgRect.Bottom + 2, r.Width, Math.Max(ts.Height, r.Bottom - imgRect.Bottom - 2));
                        }
                        else
                        {
                            textRect = new Rectangle(r.X, top, r.Width, ts.Height);
                            imgRect = new Rectangle(r.X + (r.Width - isz.Width) / 2, textRect.Bottom + 2, isz.Width, isz.Height);
                        }
                        break;
                    case TextImageRelation.ImageBeforeText:
                    case TextImageRelation.TextBeforeImage:
                        isz = FitImage(r.Size);
                        int block = isz.Width + (ts.Width > 0 ? 4 + ts.Width : 0);
                        int left = AlignsLeft ? r.X : AlignsRight ? r.Right - block : r.X + Math.Max(0, (r.Width - block) / 2);
                        if (rel == TextImageRelation.ImageBeforeText)
                        {
                            imgRect = new Rectangle(left, r.Y + (r.Height - isz.Height) / 2, isz.Width, isz.Height);
                            textRect = new Rectangle(imgRect.Right + 4, r.Y, Math.Max(0, r.Right - imgRect.Right - 4), r.Height);
                        }
                        else
                        {
                            textRect = new Rectangle(left, r.Y, ts.Width, r.Height);
                            imgRect = new Rectangle(textRect.Right + 4, r.Y + (r.Height - isz.Height) / 2, isz.Width, isz.Height);
                        }
                        break;
                    default:
                        isz = FitImage(r.Size);
                        imgRect = Align(r, isz, ImageAlign);
                        break;
                }
            }
            if (!imgRect.IsEmpty)
            {
                if (Enabled) g.DrawImage(Image, imgRect);
                else using (var bmp = new Bitmap(Image, imgRect.Size)) ControlPaint.DrawImageDisabled(g, bmp, imgRect.X, imgRect.Y, Color.Transparent);
            }
            if (text.Length > 0)
            {
                var flags = TextFormatFlags.EndEllipsis | TextFormatFlags.WordBreak | ToFlags(rel == TextImageRelation.Overlay || Image == null ? TextAlign : StackedAlign(rel));
                if (hot && this is CommandLink) font = new Font(font, font.Style | FontStyle.Underline);
                TextRenderer.DrawText(g, text, font, textRect, Enabled ? CurrentForeColor : SystemColors.GrayText, flags);
                if (!ReferenceEquals(font, CurrentFont)) font.Dispose();
            }
        }

        private bool AlignsLeft => (TextAlign & (ContentAlignment.TopLeft | ContentAlignment.MiddleLeft | ContentAlignment.BottomLeft)) != 0;
        private bool AlignsRight => (TextAlign & (ContentAlignment.TopRight | ContentAlignment.MiddleRight | ContentAlignment.BottomRight)) != 0;

        private ContentAlignment StackedAlign(TextImageRelation rel)
        {
            if (rel == TextImageRelation.ImageAboveText) return ContentAlignment.TopCenter;
            if (rel == TextImageRelation.TextAboveImage) return ContentAlignment.BottomCenter;
            return ContentAlignment.MiddleLeft;
        }

        private static Rectangle Align(Rectangle r, Size s, ContentAlignment a)
        {
            int x = r.X + (r.Width - s.Width) / 2, y = r.Y + (r.Height - s.Height) / 2;
            if ((a & (ContentAlignment.TopLeft | ContentAlignment.MiddleLeft | ContentAlignment.BottomLeft)) != 0) x = r.X;
            if ((a & (ContentAlignment.TopRight | ContentAlignment.MiddleRight | ContentAlignment.BottomRight)) != 0) x = r.Right - s.Width;
            if ((a & (ContentAlignment.TopLeft | ContentAlignment.TopCenter | ContentAlignment.TopRight)) != 0) y = r.Y;
            if ((a & (ContentAlignment.BottomLeft | ContentAlignment.BottomCenter | ContentAlignment.BottomRight)) != 0) y = r.Bottom - s.Height;
            return new Rectangle(x, y, s.Width, s.Height);
        }

        private static TextFormatFlags ToFlags(ContentAlignment a)
        {
            TextFormatFlags f = TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter;
            if ((a & (ContentAlignment.TopLeft | ContentAlignment.MiddleLeft | ContentAlignment.BottomLeft)) != 0) f = (f & ~TextFormatFlags.HorizontalCenter) | TextFormatFlags.Left;
            if ((a & (ContentAlignment.TopRight | ContentAlignment.MiddleRight | ContentAlignment.BottomRight)) != 0) f = (f & ~TextFormatFlags.HorizontalCenter) | TextFormatFlags.Right;
            if ((a & (ContentAlignment.TopLeft | ContentAlignment.TopCenter | ContentAlignment.TopRight)) != 0) f = (f & ~TextFormatFlags.VerticalCenter) | TextFormatFlags.Top;
            if ((a & (ContentAlignment.BottomLeft | ContentAlignment.BottomCenter | ContentAlignment.BottomRight)) != 0) f = (f & ~TextFormatFlags.VerticalCenter) | TextFormatFlags.Bottom;
            return f;
        }
    }

    /// <summary>A borderless command with an image and text, underlined while the mouse is over it.</summary>
    public class CommandLink : CommandItem
    {
        private bool automaticSize, automaticHeight;

        public CommandLink()
        {
            BackColor = Color.Transparent;
            Cursor = Cursors.Hand;
        }

        public bool Animate { get; set; }

        /// <summary>When on, the link sizes itself to its image and text.</summary>
        public bool AutomaticSize { get => automaticSize; set { automaticSize = value; FitToContent(); } }
        /// <summary>When on, the link's height follows its image and text.</summary>
        public bool AutomaticHeight { get => automaticHeight; set { automaticHeight = value; FitToContent(); } }

        public Justification TextJustification
        {
            get => AlignsTo(ContentAlignment.MiddleLeft) ? Justification.Left : AlignsTo(ContentAlignment.MiddleRight) ? Justification.Right : Justification.Center;
            set => TextAlign = value == Justification.Left ? ContentAlignment.MiddleLeft : value == Justification.Right ? ContentAlignment.MiddleRight : ContentAlignment.MiddleCenter;
        }

        private bool AlignsTo(ContentAlignment a) => TextAlign == a;

        protected override void OnTextChanged(EventArgs e) { base.OnTextChanged(e); FitToContent(); }
        protected override void OnFontChanged(EventArgs e) { base.OnFontChanged(e); FitToContent(); }

        private void FitToContent()
        {
            if (!automaticSize && !automaticHeight) return;
            var text = TextRenderer.MeasureText(Text ?? "", Font);
            var img = Image?.Size ?? Size.Empty;
            bool stacked = TextImageRelation == TextImageRelation.ImageAboveText || TextImageRelation == TextImageRelation.TextAboveImage;
            int h = (stacked ? img.Height + text.Height + 2 : Math.Max(img.Height, text.Height)) + 6;
            int w = (stacked ? Math.Max(img.Width, text.Width) : img.Width + text.Width + 4) + 8;
            Size = new Size(automaticSize ? w : Width, h);
        }
    }

    /// <summary>A framed command button; with CheckOnClick each click turns Checked on or off.</summary>
    public class CommandButton : CommandItem
    {
        private bool isChecked;
        private ButtonStyle buttonStyle = ButtonStyle.Normal;

        public bool CheckOnClick { get; set; }
        public bool Checked { get => isChecked; set { isChecked = value; Invalidate(); } }

        /// <summary>Image puts the image above the text.</summary>
        public ButtonStyle ButtonStyle
        {
            get => buttonStyle;
            set { buttonStyle = value; if (value == ButtonStyle.Image) TextImageRelation = TextImageRelation.ImageAboveText; Invalidate(); }
        }

        protected override bool IsChecked => isChecked;
        protected override bool DrawFrame => true;

        protected override void OnClick(EventArgs e)
        {
            if (CheckOnClick) Checked = !Checked;
            base.OnClick(e);
        }
    }
}
