// Stand-in for Syncfusion's BrushInfo: a solid colour to fill a background with.
using System.Drawing;

namespace Syncfusion.Drawing
{
    public class BrushInfo
    {
        public BrushInfo(Color color) { BackColor = color; }

        public Color BackColor { get; private set; }

        internal void Fill(Graphics g, Rectangle bounds)
        {
            using (SolidBrush brush = new SolidBrush(BackColor)) g.FillRectangle(brush, bounds);
        }
    }
}
