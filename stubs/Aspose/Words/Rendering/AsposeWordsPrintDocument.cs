// Stand-in for Aspose.Words.Rendering.AsposeWordsPrintDocument: a PrintDocument that prints the
// document's pages as laid out for PageCount and SaveToPdf (all pages, or From/ToPage when the
// printer settings ask for some).
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Printing;
using System.IO;

namespace Aspose.Words.Rendering
{
    public class AsposeWordsPrintDocument : PrintDocument
    {
        private readonly Document document;
        private List<Page> pages;
        private int next, last;

        public AsposeWordsPrintDocument(Document document) { this.document = document; }

        protected override void OnBeginPrint(PrintEventArgs e)
        {
            base.OnBeginPrint(e);
            pages = Layout.Pages(document);
            bool some = PrinterSettings.PrintRange == PrintRange.SomePages;
            next = some ? System.Math.Max(1, PrinterSettings.FromPage) - 1 : 0;
            last = some ? System.Math.Min(pages.Count, PrinterSettings.ToPage) - 1 : pages.Count - 1;
        }

        protected override void OnPrintPage(PrintPageEventArgs e)
        {
            base.OnPrintPage(e);
            var g = e.Graphics;
            // page coordinates in points: pixels scaled by the device's resolution
            g.PageUnit = GraphicsUnit.Pixel;
            g.ScaleTransform(g.DpiX / 72f, g.DpiY / 72f);
            if (next < pages.Count)
                foreach (var op in pages[next].Ops)
                {
                    // Each text op is drawn in DejaVu Sans, in black, and only as bold or regular.
                    // Other ops are drawn as images or gray outlines. The real Aspose.Words print
                    // document renders each page with the document's own fonts, colours and
                    // formatting.
                    if (op.Text != null)
                        using (var font = new Font("DejaVu Sans", (float)op.Size, op.Bold ? FontStyle.Bold : FontStyle.Regular, GraphicsUnit.World))
                            g.DrawString(op.Text, font, Brushes.Black, (float)op.X, (float)op.Y);
                    else if (op.Image != null)
                        using (var image = Image.FromStream(new MemoryStream(op.Image)))
                            g.DrawImage(image, (float)op.X, (float)op.Y, (float)op.W, (float)op.H);
                    else g.DrawRectangle(Pens.Gray, (float)op.X, (float)op.Y, (float)op.W, (float)op.H);
                }
            next++;
            e.HasMorePages = next <= last;
        }
    }
}
