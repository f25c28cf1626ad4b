// Stand-in for the Visual Basic Power Packs shapes: a ShapeContainer control that draws the
// LineShapes and RectangleShapes put in its Shapes collection.
using System;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Microsoft.VisualBasic.PowerPacks
{
    /// <summary>
    /// Only two fill styles exist here; the Power Packs enum also has hatch patterns.
    /// </summary>
    public enum FillStyle { Transparent, Solid }

    public abstract class Shape : Component
    {
        private bool visible = true;
        private Color borderColor = SystemColors.WindowText;
        private int borderWidth = 1;

        public string Name { get; set; }
        public bool Enabled { get; set; } = true;
        public bool Visible { get => visible; set { visible = value; Invalidate(); } }
        public Color BorderColor { get => borderColor; set { borderColor = value; Invalidate(); } }
        public int BorderWidth { get => borderWidth; set { borderWidth = value; Invalidate(); } }
        public ShapeContainer Parent { get; internal set; }

        protected void Invalidate() => Parent?.Invalidate();

        internal abstract void Draw(Graphics g);
    }

    public class LineShape : Shape
    {
        private int x1, y1, x2, y2;
        public int X1 { get => x1; set { x1 = value; Invalidate(); } }
        public int Y1 { get => y1; set { y1 = value; Invalidate(); } }
        public int X2 { get => x2; set { x2 = value; Invalidate(); } }
        public int Y2 { get => y2; set { y2 = value; Invalidate(); } }

        internal override void Draw(Graphics g)
        {
            using (var p = new Pen(BorderColor, BorderWidth)) g.DrawLine(p, X1, Y1, X2, Y2);
        }
    }

    public class RectangleShape : Shape
    {
        private Point location;
        private Size size = new Size(75, 23);
        private Color fillColor = Color.Transparent;
        private FillStyle fillStyle = FillStyle.Transparent;

        public Point Location { get => location; set { location = value; Invalidate(); } }
        public Size Size { get => size; set { size = value; Invalidate(); } }
        public Color FillColor { get => fillColor; set { fillColor = value; Invalidate(); } }
        public FillStyle FillStyle { get => fillStyle; set { fillStyle = value; Invalidate(); } }

        internal override void Draw(Graphics g)
        {
            var r = new Rectangle(Location, Size);
            if (FillStyle == FillStyle.Solid)
                using (var b = new SolidBrush(FillColor)) g.FillRectangle(b, r);
            using (var p = new Pen(BorderColor, BorderWidth)) g.DrawRectangle(p, r);
        }
    }

    public class ShapeCollection : Collection<Shape>
    {
        private readonly ShapeContainer owner;
        internal ShapeCollection(ShapeContainer owner) { this.owner = owner; }

        public void AddRange(Shape[] shapes) { foreach (var s in shapes) Add(s); }

        protected override void InsertItem(int index, Shape item) { base.InsertItem(index, item); item.Parent = owner; owner.Invalidate(); }
        protected override void RemoveItem(int index) { this[index].Parent = null; base.RemoveItem(index); owner.Invalidate(); }
        protected override void SetItem(int index, Shape item) { this[index].Parent = null; base.SetItem(index, item); item.Parent = owner; owner.Invalidate(); }
        protected override void ClearItems() { foreach (var s in this) s.Parent = null; base.ClearItems(); owner.Invalidate(); }
    }

    /// <summary>A transparent control over its parent that draws its shapes.</summary>
    public class ShapeContainer : Control
    {
        public ShapeContainer()
        {
            SetStyle(ControlStyles.SupportsTransparentBackColor | ControlStyles.OptimizedDoubleBuffer | ControlStyles.ResizeRedraw, true);
            BackColor = Color.Transparent;
            Shapes = new ShapeCollection(this);
        }

        public ShapeCollection Shapes { get; }

        protected override void OnPaint(PaintEventArgs e)
        {
            // Shapes are only drawn here. None takes the mouse or raises click or mouse events, as
            // the Power Packs shapes do, so Enabled has no effect.
            foreach (var s in Shapes) if (s.Visible) s.Draw(e.Graphics);
            base.OnPaint(e);
        }
    }
}
