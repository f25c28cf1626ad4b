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

        /// <summary>Prints the whole client area of Form, scaled down to the page if it is larger.</summary>
        public void Print()
        {
            if (Form == null) throw new InvalidOperationException("PrintForm.Form is not set.");
            Rectangle client = Form.ClientRectangle;
            using (var image = new Bitmap(Math.Max(1, Form.Width), Math.Max(1, Form.Height)))
            using (var doc = new PrintDocument())
            {
                Form.DrawToBitmap(image, new Rectangle(0, 0, Form.Width, Form.Height));
                Point origin = Form.PointToScreen(Point.Empty);
                var src = new Rectangle(origin.X - Form.Left, origin.Y - Form.Top, client.Width, client.Height);
                src.Intersect(new Rectangle(Point.Empty, image.Size));
                if (src.Width <= 0 || src.Height <= 0) src = new Rectangle(Point.Empty, image.Size);

                doc.DocumentName = DocumentName;
                if (PrinterSettings != null) doc.PrinterSettings = PrinterSettings;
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
