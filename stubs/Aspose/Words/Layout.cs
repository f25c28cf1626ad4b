// Stand-in for Aspose.Words: lays a document's node tree out in pages (texts, pictures, table
// cells) for PageCount, SaveToPdf and Rendering.AsposeWordsPrintDocument; measured with PDFsharp.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using Aspose.Words.Drawing;
using Aspose.Words.Fields;
using Aspose.Words.Tables;
using PdfSharp.Drawing;
using PdfSharp.Fonts;
using PdfSharp.Pdf;
using W = DocumentFormat.OpenXml.Wordprocessing;

namespace Aspose.Words
{
    /// <summary>One thing drawn on a page, in points from its top left corner.</summary>
    internal class Op
    {
        public double X, Y, W, H, Size;
        public bool Bold;
        public string Text;     // a text, or
        public byte[] Image;    // a picture, or (both null) a rectangle's outline
    }

    internal class Page
    {
        public double Width, Height;
        public readonly List<Op> Ops = new List<Op>();
    }

    internal class Layout
    {
        private readonly List<Page> pages = new List<Page>();
        private readonly XGraphics measure;
        private Page page;
        private double width, height, left, top, bottom, y;
        private readonly Stack<bool> fieldCode = new Stack<bool>();

        private Layout()
        {
            SystemFonts.Use();
            measure = XGraphics.CreateMeasureContext(new XSize(2000, 2000), XGraphicsUnit.Point, XPageDirection.Downwards);
        }

        /// <summary>
        /// Only section bodies are laid out, so headers, footers and footnotes get no ops, while
        /// Aspose.Words draws them on its pages.
        /// </summary>
        public static List<Page> Pages(Document doc)
        {
            var l = new Layout();
            foreach (var section in doc.Children.OfType<Section>())
            {
                var sect = section.Props as W.SectionProperties;
                var size = sect == null ? null : sect.GetFirstChild<W.PageSize>();
                var margin = sect == null ? null : sect.GetFirstChild<W.PageMargin>();
                l.width = size != null && size.Width != null ? size.Width.Value / 20.0 : 612;
                l.height = size != null && size.Height != null ? size.Height.Value / 20.0 : 792;
                l.left = margin != null && margin.Left != null ? margin.Left.Value / 20.0 : 72;
                double right = margin != null && margin.Right != null ? margin.Right.Value / 20.0 : 72;
                l.top = margin != null && margin.Top != null ? Math.Abs(margin.Top.Value) / 20.0 : 72;
                l.bottom = margin != null && margin.Bottom != null ? Math.Abs(margin.Bottom.Value) / 20.0 : 72;
                // Each section starts a new page, even after a continuous section break, where
                // Aspose.Words goes on down the same page.
                l.NewPage();
                l.y = l.Blocks(section.Body.Children, l.left, l.width - l.left - right, l.y, true, l.page.Ops);
            }
            if (l.pages.Count == 0) { l.width = 612; l.height = 792; l.NewPage(); }
            return l.pages;
        }

        private void NewPage()
        {
            page = new Page { Width = width, Height = height };
            pages.Add(page);
            y = top;
        }

        // Lays blocks out from y down; on the page (paged) it breaks pages, in a table cell it
        // only grows. Returns the y below the last block.
        private double Blocks(IEnumerable<Node> blocks, double x, double w, double y0, bool paged, List<Op> ops)
        {
            double cy = y0;
            foreach (var n in blocks)
            {
                if (n is Paragraph) cy = Paragraph((Paragraph)n, x, w, cy, paged, ref ops);
                else if (n is Table) cy = Table((Table)n, x, w, cy, paged, ref ops);
            }
            return cy;
        }

        private double Table(Table t, double x, double w, double cy, bool paged, ref List<Op> ops)
        {
            var grid = t.Grid == null ? new List<double>() : t.Grid.Elements<W.GridColumn>().Select(c => c.Width == null ? 0 : double.Parse(c.Width.Value) / 20.0).ToList();
            foreach (var row in t.Children.OfType<Row>())
            {
                var cells = row.Children.OfType<Cell>().ToList();
                // Cell i takes grid column i, so gridSpan, w:tcW widths and vertical merges are
                // not followed, and each merged cell draws its own box; Aspose.Words lays these
                // out as merged.
                var widths = cells.Select((c, i) => i < grid.Count && grid[i] > 0 ? grid[i] : w / Math.Max(1, cells.Count)).ToList();
                double total = widths.Sum();
                if (total > w) widths = widths.Select(v => v * w / total).ToList();
                var rowOps = new List<Op>();
                double cx = x, rowHeight = 0;
                for (int i = 0; i < cells.Count; i++)
                {
                    var h = Blocks(cells[i].Children, cx + 4, widths[i] - 8, 2, false, rowOps) + 2;
                    rowHeight = Math.Max(rowHeight, h);
                    cx += widths[i];
                }
                // A row that does not fit moves whole to the next page, where Aspose.Words by
                // default lets a row break across pages.
                if (paged && cy + rowHeight > height - bottom && cy > top) { NewPage(); cy = top; ops = page.Ops; }
                cx = x;
                foreach (var wd in widths) { ops.Add(new Op { X = cx, Y = cy, W = wd, H = rowHeight }); cx += wd; }
                foreach (var op in rowOps) { op.Y += cy; ops.Add(op); }
                cy += rowHeight;
            }
            return cy + 6;
        }

        private class Piece
        {
            public string Text;
            public Shape Shape;
            public double Size, W, H;
            public bool Bold, Break, PageBreak;
        }

        private double Paragraph(Paragraph p, double x, double w, double cy, bool paged, ref List<Op> ops)
        {
            var pr = p.Props as W.ParagraphProperties;
            var style = pr == null || pr.ParagraphStyleId == null ? "" : pr.ParagraphStyleId.Val.Value ?? "";
            bool heading = style.StartsWith("Heading", StringComparison.OrdinalIgnoreCase) || style.StartsWith("Title", StringComparison.OrdinalIgnoreCase);
            var pieces = new List<Piece>();
            foreach (var n in p.Children)
            {
                // a field shows its result, not its code
                if (n is FieldStart) fieldCode.Push(true);
                else if (n is FieldSeparator && fieldCode.Count > 0) { fieldCode.Pop(); fieldCode.Push(false); }
                else if (n is FieldEnd && fieldCode.Count > 0) fieldCode.Pop();
                if (fieldCode.Contains(true)) continue;
                var run = n as Run;
                var shape = n as Shape;
                var rpr = n.Props as W.RunProperties;
                // Size and bold come only from the run's own properties or a Heading/Title style
                // id (14 pt bold, else 11 pt); styles, italics, colour and font names are not
                // read, unlike Aspose.Words.
                double size = rpr != null && rpr.FontSize != null ? double.Parse(rpr.FontSize.Val.Value) / 2 : heading ? 14 : 11;
                bool bold = heading || (rpr != null && rpr.Bold != null && (rpr.Bold.Val == null || rpr.Bold.Val.Value));
                // Floating pictures sit in the line as if inline, where Aspose.Words places them
                // at their anchor.
                if (shape != null && shape.ImageBytes != null)
                {
                    double sw = shape.WidthEmu / 12700.0, sh = shape.HeightEmu / 12700.0;
                    if (sw > w) { sh = sh * w / sw; sw = w; }
                    pieces.Add(new Piece { Shape = shape, W = sw, H = sh, Size = size });
                }
                if (run == null) continue;
                var text = run.Text.Replace("\r\n", "\n");
                int start = 0;
                for (int i = 0; i <= text.Length; i++)
                {
                    bool end = i == text.Length, brk = !end && "\n\r\v\f".IndexOf(text[i]) >= 0, space = !end && (text[i] == ' ' || text[i] == '\t');
                    if (!end && !brk && !space) continue;
                    if (i > start || space) pieces.Add(new Piece { Text = text.Substring(start, i - start) + (space ? " " : ""), Size = size, Bold = bold });
                    if (brk) pieces.Add(new Piece { Break = true, PageBreak = text[i] == '\f', Size = size });
                    start = i + 1;
                }
            }
            foreach (var piece in pieces.Where(q => q.Text != null))
            {
                var font = Font(piece.Size, piece.Bold);
                piece.W = measure.MeasureString(piece.Text, font).Width;
                piece.H = piece.Size * 1.2;
            }
            // lines
            var line = new List<Piece>();
            double lineW = 0;
            Action flush = null;
            var opsRef = ops;
            flush = () =>
            {
                double lh = line.Count == 0 ? (pieces.Count > 0 ? pieces[0].Size : 11) * 1.2 : line.Max(q => q.H);
                if (paged && cy + lh > height - bottom && cy > top) { NewPage(); cy = top; opsRef = page.Ops; }
                // Lines start at x whatever the alignment or indents, and paragraphs are 4 points
                // apart whatever their spacing, where Aspose.Words follows both.
                double lx = x;
                foreach (var q in line)
                {
                    if (q.Shape != null) opsRef.Add(new Op { X = lx, Y = cy, W = q.W, H = q.H, Image = q.Shape.ImageBytes });
                    else if (q.Text.Trim().Length > 0) opsRef.Add(new Op { X = lx, Y = cy + lh - q.H, W = q.W, H = q.H, Text = q.Text, Size = q.Size, Bold = q.Bold });
                    lx += q.W;
                }
                cy += lh;
                line.Clear();
                lineW = 0;
            };
            foreach (var q in pieces)
            {
                if (q.Break)
                {
                    flush();
                    if (q.PageBreak && paged) { NewPage(); cy = top; opsRef = page.Ops; }
                    continue;
                }
                if (line.Count > 0 && lineW + q.W > w) flush();
                line.Add(q);
                lineW += q.W;
            }
            if (line.Count > 0 || pieces.Count == 0 || !pieces.Last().Break) flush();
            ops = opsRef;
            return cy + 4;
        }

        internal static XFont Font(double size, bool bold)
        {
            return new XFont(SystemFonts.Family, size, bold ? XFontStyleEx.Bold : XFontStyleEx.Regular);
        }
    }

    internal static class PdfWriter
    {
        public static void Write(List<Page> pages, string fileName)
        {
            using (var pdf = new PdfDocument())
            {
                foreach (var p in pages)
                {
                    var page = pdf.AddPage();
                    page.Width = XUnit.FromPoint(p.Width);
                    page.Height = XUnit.FromPoint(p.Height);
                    using (var g = XGraphics.FromPdfPage(page))
                        foreach (var op in p.Ops)
                        {
                            if (op.Text != null) g.DrawString(op.Text, Layout.Font(op.Size, op.Bold), XBrushes.Black, new XRect(op.X, op.Y, op.W + 2, op.H), XStringFormats.TopLeft);
                            else if (op.Image != null) using (var image = XImage.FromStream(new MemoryStream(op.Image))) g.DrawImage(image, op.X, op.Y, op.W, op.H);
                            else g.DrawRectangle(XPens.Gray, op.X, op.Y, op.W, op.H);
                        }
                }
                pdf.Save(fileName);
            }
        }
    }
}
