// Stand-in for the Visual Basic Power Packs PrintForm: prints an image of a form, as it shows on
// screen, to the printer, a print preview or a file (PrintAction).
using System;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Printing;
using System.Windows.Forms;

namespace Microsoft.VisualBasic.PowerPacks.Printing
{
    public class PrintForm : Component
    {
        public PrintForm() { }
        public PrintForm(IContainer container) { container?.Add(this); }

        public Form Form { get; set; }
        public string DocumentName { get; set; } = "document";
        public PrintAction PrintAction { get; set; } = PrintAction.PrintToPrinter;
        public PrinterSettings PrinterSettings { get; set; } = new PrinterSettings();
        /// <summary>The file written with PrintToFile.</summary>
        public string PrintFileName { get; set; }

        /// <summary>
        /// The form's client area as it shows on screen: its back colour, then each visible control
        /// drawn with DrawToBitmap at its place, children over their parents.
        /// </summary>
        private static Bitmap CaptureClientArea(Form form)
        {
            Rectangle client = form.ClientRectangle;
            var image = new Bitmap(Math.Max(1, client.Width), Math.Max(1, client.Height));
            using (var g = Graphics.FromImage(image))
            {
                g.Clear(form.BackColor);
                DrawChildren(form, g, Point.Empty);
            }
            return image;
        }

        private static void DrawChildren(Control parent, Graphics g, Point origin)
        {
            for (int i = parent.Controls.Count - 1; i >= 0; i--)
            {
                Control c = parent.Controls[i];
                if (!c.Visible || c.Width <= 0 || c.Height <= 0) continue;
                var at = new Point(origin.X + c.Left, origin.Y + c.Top);
                using (var bmp = new Bitmap(c.Width, c.Height))
                {
                    c.DrawToBitmap(bmp, new Rectangle(Point.Empty, c.Size));
                    g.DrawImage(bmp, at);
                }
                Point clientAt = c.PointToScreen(Point.Empty), screenAt = parent.PointToScreen(new Point(c.Left, c.Top));
                DrawChildren(c, g, new Point(at.X + clientAt.X - screenAt.X, at.Y + clientAt.Y - screenAt.Y));
            }
        }

        /// <summary>Prints the form's client area, scaled down to the page if it is larger.</summary>
        public void Print()
        {
            if (Form == null) throw new InvalidOperationException("PrintForm.Form is not set.");
            using (var image = CaptureClientArea(Form))
            using (var doc = new PrintDocument())
            {
                var src = new Rectangle(Point.Empty, image.Size);
                doc.DocumentName = DocumentName;
                // A copy, so that printing to a file leaves the caller's settings as they were.
                if (PrinterSettings != null) doc.PrinterSettings = (PrinterSettings)PrinterSettings.Clone();
                if (PrintAction == PrintAction.PrintToFile)
                {
                    doc.PrinterSettings.PrintToFile = true;
                    if (!string.IsNullOrEmpty(PrintFileName)) doc.PrinterSettings.PrintFileName = PrintFileName;
                }
                doc.PrintPage += (s, e) =>
                {
                    Rectangle m = e.MarginBounds;
                    double f = Math.Min(1.0, Math.Min((double)m.Width / src.Width, (double)m.Height / src.Height));
                    e.Graphics.DrawImage(image, new Rectangle(m.X, m.Y, (int)(src.Width * f), (int)(src.Height * f)), src, GraphicsUnit.Pixel);
                    e.HasMorePages = false;
                };
                if (PrintAction == PrintAction.PrintToPreview)
                    using (var preview = new PrintPreviewDialog { Document = doc })
                    {
                        preview.ShowDialog(Form);
                    }
                else
                    doc.Print();
            }
        }
    }
}
