// Stand-in for Aspose.Cells (Style, Borders, Font, StyleFlag and the enums the code sets): a style
// kept here and copied onto NPOI cell styles when a Range applies it.
using System.Collections.Generic;
using System.Drawing;
using NPOI.HSSF.UserModel;
using NPOI.SS.UserModel;

namespace Aspose.Cells
{
    public enum CellBorderType { None, Thin }

    public enum BackgroundType { None, Solid }

    public enum TextAlignmentType { Bottom }

    /// <summary>
    /// This stub has only All and Borders, so a range gets either its borders or every attribute;
    /// Aspose's StyleFlag has a separate flag for each attribute.
    /// </summary>
    public class StyleFlag
    {
        /// <summary>Apply every attribute of the style.</summary>
        public bool All { get; set; }

        /// <summary>Apply the borders.</summary>
        public bool Borders { get; set; }
    }

    public class Borders
    {
        internal CellBorderType Sides = CellBorderType.None;

        /// <summary>Sets the left, right, top, bottom and diagonal lines.</summary>
        public void SetStyle(CellBorderType type)
        {
            Sides = type;
            DiagonalStyle = type;
        }

        public CellBorderType DiagonalStyle { get; set; }
    }

    /// <summary>
    /// This stub keeps only bold, and CopyTo keeps the target's other font settings; Aspose's Font
    /// also carries name, size, colour and the rest.
    /// </summary>
    public class Font
    {
        public bool IsBold { get; set; }
    }

    public class Style
    {
        private readonly Workbook owner;
        private readonly List<KeyValuePair<Range, StyleFlag>> applied = new List<KeyValuePair<Range, StyleFlag>>();

        internal Style(Workbook owner)
        {
            this.owner = owner;
            Borders = new Borders();
            Font = new Font();
            ForegroundColor = Color.White;
            BackgroundColor = Color.White;
        }

        /// <summary>A built-in number format index (14 is a short date).</summary>
        public int Number { get; set; }
        public string Name { get; set; }
        public Borders Borders { get; private set; }
        public Font Font { get; private set; }
        public Color BackgroundColor { get; set; }
        public Color ForegroundColor { get; set; }
        public BackgroundType Pattern { get; set; }
        public bool IsTextWrapped { get; set; }
        public TextAlignmentType VerticalAlignment { get; set; }

        /// <summary>Applies the style as it is now to the ranges it was applied to.</summary>
        public void Update()
        {
            foreach (var pair in applied) pair.Key.ApplyNow(this, pair.Value);
        }

        internal void Remember(Range range, StyleFlag flag)
        {
            applied.Add(new KeyValuePair<Range, StyleFlag>(range, flag));
        }

        private short ColorIndex(Color c)
        {
            var palette = owner.Book.GetCustomPalette();
            var found = palette.FindSimilarColor(c.R, c.G, c.B);
            return found == null ? NPOI.HSSF.Util.HSSFColor.Automatic.Index : found.Indexed;
        }

        internal void CopyTo(ICellStyle target, StyleFlag flag)
        {
            if (flag.All || flag.Borders)
            {
                var side = Borders.Sides == CellBorderType.Thin ? BorderStyle.Thin : BorderStyle.None;
                target.BorderLeft = target.BorderRight = target.BorderTop = target.BorderBottom = side;
                target.BorderDiagonalLineStyle = Borders.DiagonalStyle == CellBorderType.Thin ? BorderStyle.Thin : BorderStyle.None;
                target.BorderDiagonal = Borders.DiagonalStyle == CellBorderType.Thin ? BorderDiagonal.Both : BorderDiagonal.None;
            }
            if (!flag.All) return;
            target.DataFormat = (short)Number;
            target.FillForegroundColor = ColorIndex(ForegroundColor);
            target.FillBackgroundColor = ColorIndex(BackgroundColor);
            target.FillPattern = Pattern == BackgroundType.Solid ? FillPattern.SolidForeground : FillPattern.NoFill;
            target.WrapText = IsTextWrapped;
            target.VerticalAlignment = NPOI.SS.UserModel.VerticalAlignment.Bottom;
            var book = owner.Book;
            var old = book.GetFontAt(target.FontIndex);
            var font = (HSSFFont)book.CreateFont();
            font.FontName = old.FontName;
            font.FontHeight = old.FontHeight;
            font.Color = old.Color;
            font.IsItalic = old.IsItalic;
            font.Underline = old.Underline;
            font.IsBold = Font.IsBold;
            target.SetFont(font);
        }
    }
}
