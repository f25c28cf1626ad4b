// Stand-in for ICreate.Controls.Bars: the enums the designers set, and the brush, pen, image and
// rounding values the bars paint with. ImageSource and Rounding are also read from form .resx
// files, so they are serializable and convert from a string.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Globalization;
using System.IO;

namespace ICreate.Controls.Bars
{
    public enum ButtonBarPosition { Auto, Top, Bottom, Left, Right }
    public enum ButtonBarStyle { Normal, Large, Professional, ToolBar, ScrollBar, Office2003XPCommandBar, Office2007, OpenBeta20 }
    public enum Position { Top, Bottom, Left, Right }
    public enum BorderWidth { None, Thin }
    public enum TaskBarStyle { Office2007 }
    public enum Items { One = 1, Two = 2 }
    public enum ButtonStyle { Normal, Image }
    public enum Justification { Left, Center, Right }
    public enum BrushStyle : short { Solid = 0, LinearGradient = 8 }
    public enum FadeDirection : short { None = 0, ToBottom = 2, ToTop = 4 }

    /// <summary>A fill: one colour (Solid) or a blend of up to four colours along FadeDirection.</summary>
    [Serializable]
    public class BrushDefinition
    {
        private readonly BrushStyle style;
        private readonly FadeDirection fade;
        private readonly Color[] colors;

        public BrushDefinition(BrushStyle style, Color color1, byte alpha1, Color color2, byte alpha2,
            FadeDirection fade, Color color3, byte alpha3, Color color4, byte alpha4)
        {
            this.style = style;
            this.fade = fade;
            colors = new[] { WithAlpha(color1, alpha1), WithAlpha(color2, alpha2), WithAlpha(color3, alpha3), WithAlpha(color4, alpha4) };
        }

        private static Color WithAlpha(Color c, byte alpha) => c.IsEmpty ? c : Color.FromArgb(alpha * c.A / 255, c);

        /// <summary>Fills the rectangle; an empty first colour fills nothing.</summary>
        public void Fill(Graphics g, Rectangle r)
        {
            if (r.Width <= 0 || r.Height <= 0 || colors[0].IsEmpty) return;
            Color[] used = Array.FindAll(colors, c => !c.IsEmpty);
            if (style == BrushStyle.Solid || used.Length < 2)
            {
                using (var b = new SolidBrush(used[0])) g.FillRectangle(b, r);
                return;
            }
            if (fade == FadeDirection.ToTop) Array.Reverse(used);
            var angle = fade == FadeDirection.None ? 0f : 90f;
            using (var b = new LinearGradientBrush(new Rectangle(r.X, r.Y - 1, r.Width + 1, r.Height + 2), used[0], used[used.Length - 1], angle))
            {
                var blend = new ColorBlend(used.Length) { Colors = used, Positions = new float[used.Length] };
                for (int i = 0; i < used.Length; i++) blend.Positions[i] = (float)i / (used.Length - 1);
                b.InterpolationColors = blend;
                g.FillRectangle(b, r);
            }
        }
    }

    /// <summary>A one-pixel border line: colour and its alpha (as BrushDefinition takes them); an empty colour draws nothing.</summary>
    [Serializable]
    public class PenDefinition
    {
        public PenDefinition(Color color, byte alpha) { Color = color.IsEmpty ? color : Color.FromArgb(alpha * color.A / 255, color); }
        public Color Color { get; }

        public void Draw(Graphics g, Rectangle r)
        {
            if (Color.IsEmpty || r.Width <= 0 || r.Height <= 0) return;
            using (var p = new Pen(Color, 1))
                g.DrawRectangle(p, r.X, r.Y, r.Width - 1, r.Height - 1);
        }
    }

    /// <summary>
    /// An image a panel shows: from a file (FileName) or held in the value itself. As text (a .resx
    /// entry) it is a file path, the image's bytes in base64, or empty for no image.
    /// </summary>
    [Serializable]
    [TypeConverter(typeof(ImageSourceConverter))]
    public struct ImageSource
    {
        public ImageSource(Image image) { Image = image; FileName = null; }
        public ImageSource(string fileName) { FileName = fileName; Image = File.Exists(fileName) ? Image.FromFile(fileName) : null; }
        public Image Image { get; }
        public string FileName { get; }

        public static ImageSource Parse(string text)
        {
            text = (text ?? "").Trim();
            if (text.Length == 0) return new ImageSource();
            if (File.Exists(text)) return new ImageSource(text);
            return new ImageSource(Image.FromStream(new MemoryStream(Convert.FromBase64String(text))));
        }

        public override string ToString()
        {
            if (FileName != null) return FileName;
            if (Image == null) return "";
            using (var ms = new MemoryStream())
            {
                Image.Save(ms, System.Drawing.Imaging.ImageFormat.Png);
                return Convert.ToBase64String(ms.ToArray());
            }
        }
    }

    public class ImageSourceConverter : TypeConverter
    {
        public override bool CanConvertFrom(ITypeDescriptorContext c, Type t) => t == typeof(string) || base.CanConvertFrom(c, t);
        public override bool CanConvertTo(ITypeDescriptorContext c, Type t) => t == typeof(string) || base.CanConvertTo(c, t);
        public override object ConvertFrom(ITypeDescriptorContext c, CultureInfo ci, object value) =>
            value is string s ? ImageSource.Parse(s) : base.ConvertFrom(c, ci, value);
        public override object ConvertTo(ITypeDescriptorContext c, CultureInfo ci, object value, Type t) =>
            t == typeof(string) && value is ImageSource v ? v.ToString() : base.ConvertTo(c, ci, value, t);
    }

    /// <summary>Which corners of a panel are rounded. As text: "TopLeft, TopRight, BottomLeft, BottomRight" as True/False.</summary>
    [Serializable]
    [TypeConverter(typeof(RoundingConverter))]
    public struct Rounding
    {
        public Rounding(bool topLeft, bool topRight, bool bottomLeft, bool bottomRight)
        {
            TopLeft = topLeft; TopRight = topRight; BottomLeft = bottomLeft; BottomRight = bottomRight;
        }
        public bool TopLeft { get; }
        public bool TopRight { get; }
        public bool BottomLeft { get; }
        public bool BottomRight { get; }

        public static Rounding Parse(string text)
        {
            var parts = (text ?? "").Split(new[] { ',', ';' }, StringSplitOptions.RemoveEmptyEntries);
            if (parts.Length == 0) return new Rounding(true, true, true, true);
            if (parts.Length != 4) throw new FormatException("Rounding needs four True/False values: " + text);
            return new Rounding(bool.Parse(parts[0].Trim()), bool.Parse(parts[1].Trim()), bool.Parse(parts[2].Trim()), bool.Parse(parts[3].Trim()));
        }

        public override string ToString() => $"{TopLeft}, {TopRight}, {BottomLeft}, {BottomRight}";
    }

    public class RoundingConverter : TypeConverter
    {
        public override bool CanConvertFrom(ITypeDescriptorContext c, Type t) => t == typeof(string) || base.CanConvertFrom(c, t);
        public override bool CanConvertTo(ITypeDescriptorContext c, Type t) => t == typeof(string) || base.CanConvertTo(c, t);
        public override object ConvertFrom(ITypeDescriptorContext c, CultureInfo ci, object value) =>
            value is string s ? Rounding.Parse(s) : base.ConvertFrom(c, ci, value);
        public override object ConvertTo(ITypeDescriptorContext c, CultureInfo ci, object value, Type t) =>
            t == typeof(string) && value is Rounding v ? v.ToString() : base.ConvertTo(c, ci, value, t);
    }
}
