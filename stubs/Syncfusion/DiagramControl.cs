// Stand-in for Syncfusion's Diagram control and property editor (Syncfusion.Windows.Forms.Diagram.Controls):
// a control drawing its Model at the view's zoom, with the tools the code activates by name: select
// and move (double-click a text to edit it, Delete removes), pan, links between nodes (directed or
// orthogonal), lines, rectangles and rounded rectangles. It saves and loads the model (binary and SOAP), prints it and exports it.
using System;
using System.Collections;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Printing;
using System.IO;
using System.Windows.Forms;

namespace Syncfusion.Windows.Forms.Diagram.Controls
{
    public class Diagram : Control, ISupportInitialize
    {
        private Model model;
        private readonly ArrayList selection = new ArrayList();
        private string activeTool = "SelectTool";
        private PointF origin;
        private Point dragStart;
        private PointF dragModelStart;
        private bool dragging;
        private PointF dragCurrent;
        private LayoutManager layoutManager;

        public Diagram() : this(null) { }

        public Diagram(IContainer container)
        {
            if (container != null) container.Add(this);
            View = new View(this);
            Controller = new Controller(this);
            SetStyle(ControlStyles.AllPaintingInWmPaint | ControlStyles.OptimizedDoubleBuffer | ControlStyles.UserPaint | ControlStyles.ResizeRedraw | ControlStyles.Selectable, true);
            BackColor = Color.White;
            Model = new Model();
        }

        internal event EventHandler SelectionChanged;

        public View View { get; private set; }
        public Controller Controller { get; private set; }
        /// <summary>
        /// These settings are only stored. No scroll bars or rulers appear, unlike Syncfusion's
        /// control, which shows them when they are set.
        /// </summary>
        public bool HScroll { get; set; }
        public bool VScroll { get; set; }
        public bool Office2007ScrollBars { get; set; }
        public float ScrollGranularity { get; set; }
        public bool ShowRulers { get; set; }
        public bool SmartSizeBox { get; set; }

        public Model Model
        {
            get { return model; }
            set
            {
                if (model != null) model.Changed -= OnModelChanged;
                model = value ?? new Model();
                model.Changed += OnModelChanged;
                selection.Clear();
                Invalidate();
            }
        }

        public LayoutManager LayoutManager
        {
            get { return layoutManager; }
            set { layoutManager = value; }
        }

        /// <summary>The model point shown at the control's top-left corner.</summary>
        public PointF Origin
        {
            get { return origin; }
            set { origin = value; Invalidate(); }
        }

        internal IList Selection { get { return selection; } }

        public void BeginInit() { }
        public void EndInit() { }

        /// <summary>Makes the named tool the one the mouse works with; an unknown name keeps the current tool.</summary>
        public void ActivateTool(string toolName)
        {
            if (toolName == "DirectedLineLinkTool" || Controller.GetTool(toolName) != null) activeTool = toolName;
            Cursor = activeTool == "SelectTool" ? Cursors.Default : activeTool == "PanTool" ? Cursors.Hand : Cursors.Cross;
        }

        public void SaveBinary(Stream stream) { model.Save(stream, false); }

        public void LoadBinary(string fileName)
        {
            using (FileStream fs = File.OpenRead(fileName)) model.Load(fs, false);
            selection.Clear();
        }

        public void SaveSoap(Stream stream) { model.Save(stream, true); }

        public void LoadSoap(Stream stream)
        {
            model.Load(stream, true);
            selection.Clear();
        }

        /// <summary>Draws the whole model (not the selection) from its bounding rectangle's corner, onto a canvas of the bounding size.</summary>
        public void ExportDiagramToGraphics(Graphics g)
        {
            RectangleF r = model.GetBoundingRect();
            System.Drawing.Drawing2D.GraphicsState state = g.Save();
            g.TranslateTransform(-r.X, -r.Y);
            model.Draw(g);
            g.Restore(state);
        }

        /// <summary>A document printing the model's picture, as the screen shows it, on one page at the view's print zoom (shrunk to fit when larger).</summary>
        public PrintDocument CreatePrintDocument()
        {
            PrintDocument doc = new PrintDocument();
            if (View.PageSettings != null) doc.DefaultPageSettings = View.PageSettings;
            doc.PrintPage += (s, e) =>
            {
                using (Image img = View.ExportDiagramAsImage(false))
                {
                    float zoom = View.PrintZoom / 100f;
                    if (img.Width * zoom > e.MarginBounds.Width || img.Height * zoom > e.MarginBounds.Height)
                        zoom = Math.Min(e.MarginBounds.Width / (float)img.Width, e.MarginBounds.Height / (float)img.Height);
                    e.Graphics.DrawImage(img, e.MarginBounds.Left, e.MarginBounds.Top, img.Width * zoom, img.Height * zoom);
                }
                e.HasMorePages = false;
            };
            return doc;
        }

        internal void Select(params Node[] nodes)
        {
            selection.Clear();
            foreach (Node n in nodes) if (n != null && n.EditStyle.AllowSelect) selection.Add(n);
            Invalidate();
            if (SelectionChanged != null) SelectionChanged(this, EventArgs.Empty);
        }

        /// <summary>The selected nodes that are in the model's top level, in drawing order.</summary>
        internal ArrayList SelectedTopLevel()
        {
            ArrayList list = new ArrayList();
            foreach (Node n in model.Nodes) if (selection.Contains(n)) list.Add(n);
            return list;
        }

        private float Zoom { get { return View.Magnification / 100f; } }

        private PointF ToModel(Point p) { return new PointF(p.X / Zoom + origin.X, p.Y / Zoom + origin.Y); }

        private void OnModelChanged(object sender, EventArgs e)
        {
            foreach (Node n in selection.ToArray()) if (!model.Nodes.Contains(n)) selection.Remove(n);
            if (layoutManager != null && layoutManager.AutoLayout && !inLayout)
            {
                inLayout = true;
                try { layoutManager.UpdateLayout(this); } finally { inLayout = false; }
            }
            Invalidate();
        }

        private bool inLayout;

        protected override void OnPaint(PaintEventArgs e)
        {
            Graphics g = e.Graphics;
            g.Clear(model.BackgroundStyle.Color.A > 0 ? model.BackgroundStyle.Color : BackColor);
            g.ScaleTransform(Zoom, Zoom);
            g.TranslateTransform(-origin.X, -origin.Y);
            if (View.Grid.Visible && View.Grid.HorizontalSpacing > 2 && View.Grid.VerticalSpacing > 2)
            {
                RectangleF area = new RectangleF(origin.X, origin.Y, Width / Zoom, Height / Zoom);
                using (Pen p = new Pen(Color.Gainsboro))
                {
                    for (float x = (float)Math.Floor(area.Left / View.Grid.HorizontalSpacing) * View.Grid.HorizontalSpacing; x < area.Right; x += View.Grid.HorizontalSpacing) g.DrawLine(p, x, area.Top, x, area.Bottom);
                    for (float y = (float)Math.Floor(area.Top / View.Grid.VerticalSpacing) * View.Grid.VerticalSpacing; y < area.Bottom; y += View.Grid.VerticalSpacing) g.DrawLine(p, area.Left, y, area.Right, y);
                }
            }
            SizeF page = model.Size;
            if (View.PageBorderStyle.BorderColor.A > 0)
                using (Pen p = new Pen(View.PageBorderStyle.BorderColor)) g.DrawRectangle(p, 0, 0, page.Width, page.Height);
            model.Draw(g);
            using (Pen p = new Pen(SystemColors.Highlight, 1 / Zoom) { DashStyle = System.Drawing.Drawing2D.DashStyle.Dash })
            {
                foreach (Node n in selection)
                {
                    RectangleF r = n.ModelBounds;
                    g.DrawRectangle(p, r.X - 2, r.Y - 2, r.Width + 4, r.Height + 4);
                }
                if (dragging && activeTool != "SelectTool" && activeTool != "PanTool")
                {
                    if (activeTool == "RectangleTool" || activeTool == "RoundRectTool") g.DrawRectangle(p, Rect(dragModelStart, dragCurrent).X, Rect(dragModelStart, dragCurrent).Y, Rect(dragModelStart, dragCurrent).Width, Rect(dragModelStart, dragCurrent).Height);
                    else g.DrawLine(p, dragModelStart, dragCurrent);
                }
            }
            base.OnPaint(e);
        }

        private static RectangleF Rect(PointF a, PointF b)
        {
            return RectangleF.FromLTRB(Math.Min(a.X, b.X), Math.Min(a.Y, b.Y), Math.Max(a.X, b.X), Math.Max(a.Y, b.Y));
        }

        protected override void OnMouseDown(MouseEventArgs e)
        {
            base.OnMouseDown(e);
            Focus();
            if (e.Button != MouseButtons.Left) return;
            dragging = true;
            dragStart = e.Location;
            dragModelStart = dragCurrent = ToModel(e.Location);
            if (activeTool == "SelectTool")
            {
                Node hit = model.NodeAt(dragModelStart);
                // A click on empty space only clears the selection. There is no rubber-band
                // selection and there are no handles to resize nodes, both of which Syncfusion's
                // select tool offers.
                if (hit == null) Select();
                else if ((ModifierKeys & (Keys.Shift | Keys.Control)) != 0)
                {
                    if (selection.Contains(hit)) selection.Remove(hit); else if (hit.EditStyle.AllowSelect) selection.Add(hit);
                    Invalidate();
                    if (SelectionChanged != null) SelectionChanged(this, EventArgs.Empty);
                }
                else if (!selection.Contains(hit)) Select(hit);
            }
        }

        protected override void OnMouseMove(MouseEventArgs e)
        {
            base.OnMouseMove(e);
            if (!dragging) return;
            PointF now = ToModel(e.Location);
            if (activeTool == "SelectTool")
            {
                float dx = now.X - dragCurrent.X, dy = now.Y - dragCurrent.Y;
                foreach (Node n in SelectedTopLevel()) n.PinPoint = new PointF(n.PinPoint.X + dx, n.PinPoint.Y + dy);
            }
            else if (activeTool == "PanTool")
            {
                origin = new PointF(origin.X - (e.X - dragStart.X) / Zoom, origin.Y - (e.Y - dragStart.Y) / Zoom);
                dragStart = e.Location;
                now = ToModel(e.Location);
            }
            dragCurrent = now;
            Invalidate();
        }

        protected override void OnMouseUp(MouseEventArgs e)
        {
            base.OnMouseUp(e);
            if (!dragging) return;
            dragging = false;
            PointF end = ToModel(e.Location);
            RectangleF r = Rect(dragModelStart, end);
            Node created = null;
            switch (activeTool)
            {
                case "DirectedLineLinkTool":
                case "OrthogonalLinkTool":
                case "LineTool":
                    if (Math.Abs(end.X - dragModelStart.X) + Math.Abs(end.Y - dragModelStart.Y) < 4) break;
                    LineConnector link = new LineConnector(dragModelStart, end);
                    if (activeTool != "LineTool")
                    {
                        // Links join the nodes under their ends; the directed one points at its head.
                        if (activeTool == "DirectedLineLinkTool") link.HeadDecorator.DecoratorShape = DecoratorShape.ArrowHead;
                        else link.Orthogonal = true;
                        Node from = model.NodeAt(dragModelStart), to = model.NodeAt(end);
                        if (from != null && !(from is LineConnector)) from.CentralPort.TryConnect(link.TailEndPoint);
                        if (to != null && !(to is LineConnector) && to != from) to.CentralPort.TryConnect(link.HeadEndPoint);
                    }
                    created = link;
                    break;
                case "RectangleTool":
                case "RoundRectTool":
                    if (r.Width < 4 || r.Height < 4) break;
                    created = activeTool == "RoundRectTool" ? new RoundRect(r.X, r.Y, r.Width, r.Height, MeasureUnits.Pixel) : new RectNode(r.X, r.Y, r.Width, r.Height, MeasureUnits.Pixel);
                    break;
            }
            if (created != null)
            {
                model.AppendChild(created);
                Select(created);
                Tool tool = Controller.GetTool(activeTool);
                if (tool != null && tool.SingleActionTool) ActivateTool("SelectTool");
            }
            else model.OnChanged();
            Invalidate();
        }

        protected override void OnMouseDoubleClick(MouseEventArgs e)
        {
            // Double-clicking a text (also one inside a group) edits it.
            base.OnMouseDoubleClick(e);
            if (activeTool != "SelectTool") return;
            TextNode text = TextAt(ToModel(e.Location));
            if (text == null) return;
            string edited = PromptText(text.Text);
            if (edited != null) { text.Text = edited; model.OnChanged(); }
        }

        protected override void OnMouseWheel(MouseEventArgs e)
        {
            base.OnMouseWheel(e);
            // The wheel scrolls up and down, with Shift held left and right.
            float step = e.Delta / Zoom / 2;
            if ((ModifierKeys & Keys.Shift) != 0) origin = new PointF(Math.Max(0, origin.X - step), origin.Y);
            else origin = new PointF(origin.X, Math.Max(0, origin.Y - step));
            Invalidate();
        }

        protected override void OnKeyDown(KeyEventArgs e)
        {
            base.OnKeyDown(e);
            if (e.KeyCode != Keys.Delete) return;
            foreach (Node n in SelectedTopLevel()) model.RemoveChild(n);
            Select();
        }

        private TextNode TextAt(PointF point)
        {
            for (int i = model.Nodes.Count - 1; i >= 0; i--)
            {
                Node n = model.Nodes[i];
                if (!n.HitTest(point)) continue;
                Group g = n as Group;
                if (g == null) return n as TextNode;
                for (int j = g.ChildCount - 1; j >= 0; j--)
                    if (g.GetChild(j) is TextNode && g.GetChild(j).HitTest(point)) return (TextNode)g.GetChild(j);
                return null;
            }
            return null;
        }

        private string PromptText(string text)
        {
            using (Form f = new Form { Text = "Edit Text", FormBorderStyle = FormBorderStyle.FixedDialog, StartPosition = FormStartPosition.CenterParent, ClientSize = new Size(320, 70), MinimizeBox = false, MaximizeBox = false, ShowInTaskbar = false })
            {
                TextBox box = new TextBox { Text = text, Location = new Point(10, 10), Width = 300 };
                Button ok = new Button { Text = "OK", DialogResult = DialogResult.OK, Location = new Point(154, 38) };
                Button cancel = new Button { Text = "Cancel", DialogResult = DialogResult.Cancel, Location = new Point(235, 38) };
                f.Controls.AddRange(new Control[] { box, ok, cancel });
                f.AcceptButton = ok;
                f.CancelButton = cancel;
                return f.ShowDialog(FindForm()) == DialogResult.OK ? box.Text : null;
            }
        }
    }

    /// <summary>Shows and edits the properties of the diagram's selected node.</summary>
    public class PropertyEditor : Panel
    {
        private readonly PropertyGrid grid = new PropertyGrid { Dock = DockStyle.Fill };
        private Diagram diagram;

        public PropertyEditor() : this(null) { }

        public PropertyEditor(IContainer container)
        {
            if (container != null) container.Add(this);
            Controls.Add(grid);
            grid.PropertyValueChanged += (s, e) => { if (diagram != null) diagram.Model.OnChanged(); };
        }

        public Diagram Diagram
        {
            get { return diagram; }
            set
            {
                if (diagram != null) diagram.SelectionChanged -= OnSelectionChanged;
                diagram = value;
                if (diagram != null) diagram.SelectionChanged += OnSelectionChanged;
            }
        }

        private void OnSelectionChanged(object sender, EventArgs e)
        {
            grid.SelectedObject = diagram.Selection.Count == 1 ? diagram.Selection[0] : null;
        }
    }
}

namespace Syncfusion.SVG.IO
{
    /// <summary>Stand-in for Syncfusion's SVG writer: what is drawn on its graphics is saved as an SVG file holding that picture.</summary>
    public class ToSvg
    {
        private Bitmap bitmap;
        private Graphics graphics;

        public Graphics GetRealGraphics(Size size)
        {
            bitmap = new Bitmap(Math.Max(1, size.Width), Math.Max(1, size.Height));
            graphics = Graphics.FromImage(bitmap);
            graphics.Clear(Color.White);
            return graphics;
        }

        /// <summary>
        /// The file holds one embedded PNG of the drawn pixels, unlike Syncfusion's writer, which
        /// records the drawing as vector SVG shapes.
        /// </summary>
        public void Save(string fileName)
        {
            if (bitmap == null) GetRealGraphics(new Size(1, 1));
            graphics.Flush();
            string png;
            using (MemoryStream ms = new MemoryStream()) { bitmap.Save(ms, System.Drawing.Imaging.ImageFormat.Png); png = Convert.ToBase64String(ms.ToArray()); }
            File.WriteAllText(fileName, string.Format(System.Globalization.CultureInfo.InvariantCulture,
                "<?xml version=\"1.0\" encoding=\"UTF-8\"?>\n<svg xmlns=\"http://www.w3.org/2000/svg\" xmlns:xlink=\"http://www.w3.org/1999/xlink\" width=\"{0}\" height=\"{1}\" viewBox=\"0 0 {0} {1}\">\n<image width=\"{0}\" height=\"{1}\" xlink:href=\"data:image/png;base64,{2}\"/>\n</svg>\n",
                bitmap.Width, bitmap.Height, png));
        }
    }
}
