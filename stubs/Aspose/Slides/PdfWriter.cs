// Stand-in for Aspose.Slides: the PDF side of Presentation.SaveToPdf, drawn with PDFsharp: each
// slide's pictures, tables and texts at their places, in the fonts found under /usr/share/fonts.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using DocumentFormat.OpenXml.Packaging;
using PdfSharp.Drawing;
using PdfSharp.Fonts;
using PdfSharp.Pdf;
using A = DocumentFormat.OpenXml.Drawing;

namespace Aspose.Slides
{
    internal static class PdfWriter
    {
        private const double EmuPerPoint = 12700;

        public static void Write(Presentation presentation, string fileName)
        {
            SystemFonts.Use();
            var size = presentation.Part.Presentation.SlideSize;
            double w = size == null ? 720 : size.Cx / EmuPerPoint, h = size == null ? 540 : size.Cy / EmuPerPoint;
            using (var pdf = new PdfDocument())
            {
                foreach (Slide slide in presentation.Slides)
                {
                    // Each page shows only the master's non-placeholder shapes and the slide's
                    // pictures, tables and texts. The layout's own shapes, shape fills and
                    // outlines, and text colours are not drawn, and every text is black in one
                    // font family. Aspose.Slides' own PDF export renders all of these.
                    var page = pdf.AddPage();
                    page.Width = XUnit.FromPoint(w);
                    page.Height = XUnit.FromPoint(h);
                    using (var g = XGraphics.FromPdfPage(page))
                    {
                        // the master's own shapes (not its placeholders) lie under every slide
                        var layout = ((SlidePart)slide.Part).SlideLayoutPart;
                        if (layout != null && layout.SlideMasterPart != null)
                            foreach (Shape shape in presentation.Wrap(layout.SlideMasterPart).Shapes)
                                if (shape.PlaceholderShape == null) Draw(g, shape);
                        foreach (Shape shape in slide.Shapes) Draw(g, shape);
                    }
                }
                pdf.Save(fileName);
            }
        }

        private static XRect Rect(Shape shape)
        {
            var b = shape.Bounds;
            return new XRect(b[0] / EmuPerPoint, b[1] / EmuPerPoint, b[2] / EmuPerPoint, b[3] / EmuPerPoint);
        }

        private static void Draw(XGraphics g, Shape shape)
        {
            var rect = Rect(shape);
            var picture = shape as PictureFrame;
            var table = shape as Table;
            if (picture != null)
            {
                var bytes = picture.ImageBytes;
                if (bytes == null) return;
                using (var image = XImage.FromStream(new MemoryStream(bytes))) g.DrawImage(image, rect);
            }
            else if (table != null)
            {
                double y = rect.Y;
                var widths = table.Grid.TableGrid.Elements<A.GridColumn>().Select(c => c.Width / EmuPerPoint).ToList();
                foreach (var row in table.Rows)
                {
                    double x = rect.X, rowHeight = row.Height == null ? 20 : row.Height / EmuPerPoint;
                    int i = 0;
                    foreach (var cell in row.Elements<A.TableCell>())
                    {
                        var cw = i < widths.Count ? widths[i] : 72;
                        var cr = new XRect(x, y, cw, rowHeight);
                        g.DrawRectangle(XPens.Gray, cr);
                        if (cell.TextBody != null) DrawText(g, cell.TextBody.Elements<A.Paragraph>(), new XRect(cr.X + 3, cr.Y + 2, cr.Width - 6, cr.Height), 12);
                        x += cw;
                        i++;
                    }
                    y += rowHeight;
                }
            }
            else if (shape.Body != null)
            {
                DrawText(g, shape.Body.Elements<A.Paragraph>(), new XRect(rect.X + 7, rect.Y + 4, Math.Max(rect.Width - 14, 20), rect.Height), 18);
            }
        }

        private static void DrawText(XGraphics g, IEnumerable<A.Paragraph> paragraphs, XRect rect, double defaultSize)
        {
            double y = rect.Y;
            foreach (var p in paragraphs)
            {
                var runs = p.Elements<A.Run>().ToList();
                var text = string.Concat(runs.Select(r => r.Text == null ? "" : r.Text.Text));
                var props = runs.Select(r => r.RunProperties).FirstOrDefault(r => r != null);
                // The whole paragraph takes the size and boldness of its first run that has
                // properties. The later runs' own formatting is not used, unlike the library's
                // per-run rendering.
                double size = props != null && props.FontSize != null ? props.FontSize.Value / 100.0 : defaultSize;
                bool bold = props != null && props.Bold != null && props.Bold.Value;
                var font = new XFont(SystemFonts.Family, size, bold ? XFontStyleEx.Bold : XFontStyleEx.Regular);
                int level = p.ParagraphProperties == null || p.ParagraphProperties.Level == null ? 0 : p.ParagraphProperties.Level.Value;
                double indent = level * 20;
                foreach (var line in Wrap(g, text, font, rect.Width - indent))
                {
                    g.DrawString(line, font, XBrushes.Black, new XRect(rect.X + indent, y, rect.Width - indent, size * 1.2), XStringFormats.TopLeft);
                    y += size * 1.2;
                }
            }
        }

        internal static List<string> Wrap(XGraphics g, string text, XFont font, double width)
        {
            var lines = new List<string>();
            foreach (var para in text.Replace("\r\n", "\n").Split('\n', '\r', '\v'))
            {
                var line = "";
                foreach (var word in para.Split(' '))
                {
                    var tryLine = line.Length == 0 ? word : line + " " + word;
                    if (line.Length > 0 && g.MeasureString(tryLine, font).Width > width)
                    {
                        lines.Add(line);
                        line = word;
                    }
                    else line = tryLine;
                }
                lines.Add(line);
            }
            return lines;
        }
    }
}
