// Stand-in for Syncfusion's Diagram model, view, controller, tools and layout: the Model component
// holding the top-level nodes, the page/zoom settings of the view, the controller's editing commands
// (group, ungroup, copy, paste, bring to front, send to back) and a top-down tree layout over the
// connectors.
using System;
using System.Collections;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Printing;
using System.IO;
using System.Runtime.Serialization.Formatters.Binary;
using System.Windows.Forms;

namespace Syncfusion.Windows.Forms.Diagram
{
    [Serializable]
    public class BorderStyleInfo
    {
        public Color Color { get; set; } = Color.Black;
    }

    [Serializable]
    public class HeaderFooterPart
    {
        public bool AutoBounds { get; set; }
        public BorderStyleInfo BorderStyle { get; } = new BorderStyleInfo();
    }

    [Serializable]
    public class HeaderFooterData
    {
        public HeaderFooterPart Header { get; } = new HeaderFooterPart();
        public HeaderFooterPart Footer { get; } = new HeaderFooterPart();
    }

    /// <summary>The drawing's content: its top-level nodes and page-wide settings.</summary>
    public class Model : Component, ISupportInitialize
    {
        private ModelData data = new ModelData();
        private MeasureUnits measurementUnits = MeasureUnits.Pixel;

        public Model() { }
        public Model(IContainer container) { if (container != null) container.Add(this); }

        internal event EventHandler Changed;

        public NodeCollection Nodes { get { return data.Nodes; } }
        public BackgroundStyle BackgroundStyle { get { return data.BackgroundStyle; } }
        public ShadowStyle ShadowStyle { get { return data.ShadowStyle; } }
        public HeaderFooterData HeaderFooterData { get { return data.HeaderFooterData; } }
        public RenderingStyle RenderingStyle { get { return data.RenderingStyle; } }
        public bool BoundaryConstraintsEnabled { get; set; }
        /// <summary>Whether the model itself may be ungrouped (its own nodes can be, either way).</summary>
        public bool CanUngroup { get; set; }
        public float LineBridgeSize { get; set; }

        /// <summary>The unit the page Size is given in.</summary>
        public MeasureUnits MeasurementUnits { get { return measurementUnits; } set { measurementUnits = value; } }

        /// <summary>The page size; set in MeasurementUnits, read in pixels (the unit of node positions).</summary>
        public SizeF Size
        {
            get { return data.PageSize; }
            set { float k = Units.ToPixels(measurementUnits); data.PageSize = new SizeF(value.Width * k, value.Height * k); }
        }

        public void AppendChild(Node node)
        {
            if (node.Parent != null) node.Parent.RemoveChildNode(node);
            data.Nodes.Remove(node);
            data.Nodes.Add(node);
            OnChanged();
        }

        public void RemoveChild(Node node)
        {
            data.Nodes.Remove(node);
            OnChanged();
        }

        /// <summary>The bounds of all nodes, in pixels.</summary>
        public RectangleF GetBoundingRect()
        {
            RectangleF r = RectangleF.Empty;
            bool first = true;
            foreach (Node n in data.Nodes)
            {
                RectangleF b = n.ModelBounds;
                r = first ? b : RectangleF.Union(r, b);
                first = false;
            }
            return r;
        }

        public void BeginInit() { }
        public void EndInit() { }

        internal void Draw(Graphics g)
        {
            g.SmoothingMode = RenderingStyle.SmoothingMode;
            foreach (Node n in data.Nodes) n.Draw(g);
        }

        /// <summary>The topmost node at a point in model space.</summary>
        internal Node NodeAt(PointF point)
        {
            for (int i = data.Nodes.Count - 1; i >= 0; i--)
                if (data.Nodes[i].HitTest(point)) return data.Nodes[i];
            return null;
        }

        internal void OnChanged() { if (Changed != null) Changed(this, EventArgs.Empty); }

        internal void Save(Stream stream, bool soap)
        {
            if (soap) new System.Runtime.Serialization.Formatters.Soap.SoapFormatter().Serialize(stream, data);
            else new BinaryFormatter().Serialize(stream, data);
        }

        internal void Load(Stream stream, bool soap)
        {
            object loaded = soap ? new System.Runtime.Serialization.Formatters.Soap.SoapFormatter().Deserialize(stream) : new BinaryFormatter().Deserialize(stream);
            data = (ModelData)loaded;
            OnChanged();
        }
    }

    /// <summary>What a model saves.</summary>
    [Serializable]
    internal class ModelData
    {
        internal NodeCollection Nodes = new NodeCollection();
        internal BackgroundStyle BackgroundStyle = new BackgroundStyle { Color = Color.White };
        internal ShadowStyle ShadowStyle = new ShadowStyle();
        internal HeaderFooterData HeaderFooterData = new HeaderFooterData();
        internal RenderingStyle RenderingStyle = new RenderingStyle();
        internal SizeF PageSize = new SizeF(816, 1056);
    }

    [Serializable]
    public class PageBorderStyle
    {
        public Color BorderColor { get; set; } = Color.Gray;
    }

    public class Grid
    {
        public bool Visible { get; set; } = true;
        public float HorizontalSpacing { get; set; } = 10;
        public float VerticalSpacing { get; set; } = 10;
    }

    /// <summary>How the diagram control shows the model: zoom, grid, page and printing settings.</summary>
    public class View
    {
        private readonly Controls.Diagram diagram;
        private float magnification = 100;

        internal View(Controls.Diagram diagram) { this.diagram = diagram; }

        /// <summary>The zoom in percent.</summary>
        public float Magnification
        {
            get { return magnification; }
            set { magnification = Math.Max(5, Math.Min(2000, value)); diagram.Invalidate(); }
        }

        public Grid Grid { get; } = new Grid();
        public PageBorderStyle PageBorderStyle { get; } = new PageBorderStyle();
        public bool MouseTrackingEnabled { get; set; }
        public PageSettings PageSettings { get; set; } = new PageSettings();
        /// <summary>The zoom of a printout in percent.</summary>
        public int PrintZoom { get; set; } = 100;

        public void RefreshPageSettings() { diagram.Invalidate(); }

        /// <summary>A picture of all nodes (with a margin); bTrimmed is accepted for the caller's sake.</summary>
        public Image ExportDiagramAsImage(bool bTrimmed)
        {
            RectangleF r = diagram.Model.GetBoundingRect();
            r.Inflate(10, 10);
            Bitmap bmp = new Bitmap(Math.Max(1, (int)Math.Ceiling(r.Width)), Math.Max(1, (int)Math.Ceiling(r.Height)));
            using (Graphics g = Graphics.FromImage(bmp))
            {
                g.Clear(diagram.Model.BackgroundStyle.Color.A > 0 ? diagram.Model.BackgroundStyle.Color : Color.White);
                g.TranslateTransform(-r.X, -r.Y);
                diagram.Model.Draw(g);
            }
            return bmp;
        }
    }

    /// <summary>An editing tool of the diagram control, activated by name.</summary>
    public class Tool
    {
        internal Tool(string name) { Name = name; }

        public string Name { get; private set; }
        /// <summary>When set, the select tool comes back after one use.</summary>
        public bool SingleActionTool { get; set; }
    }

    /// <summary>The editing commands of the diagram control, acting on its selected nodes.</summary>
    public class Controller
    {
        private static readonly string[] toolNames = { "SelectTool", "PanTool", "DirectedLineLinkTool", "OrthogonalLinkTool", "LineTool", "RectangleTool", "RoundRectTool" };
        private readonly Controls.Diagram diagram;
        private readonly Hashtable tools = new Hashtable();
        private static byte[] clipboard;

        internal Controller(Controls.Diagram diagram)
        {
            this.diagram = diagram;
            foreach (string name in toolNames) tools[name] = new Tool(name);
        }

        public SizeF PasteOffset { get; set; } = new SizeF(10, 10);
        public Model Model { get { return diagram.Model; } }

        /// <summary>The tool of that name, or Nothing for a tool the stand-in does not have.</summary>
        public Tool GetTool(string name) { return name == null ? null : (Tool)tools[name]; }

        /// <summary>Puts the selected top-level nodes into one new group.</summary>
        public void Group()
        {
            ArrayList selected = diagram.SelectedTopLevel();
            if (selected.Count < 2) return;
            Group group = new Group();
            // The children keep their places: the new group's space is the model's.
            foreach (Node n in selected) { Model.RemoveChild(n); group.AddInPlace(n); }
            Model.AppendChild(group);
            diagram.Select(group);
        }

        /// <summary>Turns each selected group back into its nodes, at the same places.</summary>
        public void UnGroup()
        {
            ArrayList selected = diagram.SelectedTopLevel();
            ArrayList freed = new ArrayList();
            foreach (Node n in selected)
            {
                Group g = n as Group;
                if (g == null) continue;
                PointF offset = g.LocalOffset;
                Model.RemoveChild(g);
                foreach (Node child in g.Children.ToArray())
                {
                    g.RemoveChildNode(child);
                    child.PinPoint = new PointF(child.PinPoint.X + offset.X, child.PinPoint.Y + offset.Y);
                    Model.AppendChild(child);
                    freed.Add(child);
                }
            }
            if (freed.Count > 0) diagram.Select((Node[])freed.ToArray(typeof(Node)));
        }

        /// <summary>Keeps a copy of the selected nodes for Paste.</summary>
        public void Copy()
        {
            ArrayList selected = diagram.SelectedTopLevel();
            if (selected.Count == 0) return;
            using (MemoryStream ms = new MemoryStream())
            {
                new BinaryFormatter().Serialize(ms, selected);
                clipboard = ms.ToArray();
            }
        }

        /// <summary>Adds a copy of the copied nodes, moved by PasteOffset, and selects it.</summary>
        public void Paste()
        {
            if (clipboard == null) return;
            ArrayList copies;
            using (MemoryStream ms = new MemoryStream(clipboard)) copies = (ArrayList)new BinaryFormatter().Deserialize(ms);
            foreach (Node n in copies)
            {
                n.PinPoint = new PointF(n.PinPoint.X + PasteOffset.Width, n.PinPoint.Y + PasteOffset.Height);
                Model.AppendChild(n);
            }
            diagram.Select((Node[])copies.ToArray(typeof(Node)));
        }

        public void BringToFront()
        {
            foreach (Node n in diagram.SelectedTopLevel()) { Model.Nodes.Remove(n); Model.Nodes.Add(n); }
            Model.OnChanged();
        }

        public void SendToBack()
        {
            ArrayList selected = diagram.SelectedTopLevel();
            for (int i = selected.Count - 1; i >= 0; i--) { Node n = (Node)selected[i]; Model.Nodes.Remove(n); Model.Nodes.Insert(0, n); }
            Model.OnChanged();
        }
    }

    /// <summary>Places nodes; AutoLayout asks for a new layout after every change of the model.</summary>
    public abstract class LayoutManager
    {
        protected LayoutManager(Model model) { Model = model; }

        public Model Model { get; private set; }
        public bool AutoLayout { get; set; }
        public NodeCollection Nodes { get; } = new NodeCollection();

        public abstract void UpdateLayout(object context);
    }

    /// <summary>Lays the nodes out as trees growing downwards along the connectors (tail = parent, head = child).</summary>
    public class DirectedTreeLayoutManager : LayoutManager
    {
        private readonly float rotation;
        private readonly float horizontalSpacing;
        private readonly float verticalSpacing;

        public DirectedTreeLayoutManager(Model model, float rotationAngle, float horizontalSpacing, float verticalSpacing) : base(model)
        {
            rotation = rotationAngle;
            this.horizontalSpacing = horizontalSpacing;
            this.verticalSpacing = verticalSpacing;
        }

        public override void UpdateLayout(object context)
        {
            ArrayList shapes = new ArrayList();
            Hashtable children = new Hashtable();
            Hashtable hasParent = new Hashtable();
            NodeCollection source = Nodes.Count > 0 ? Nodes : Model.Nodes;
            foreach (Node n in source) if (!(n is LineConnector)) shapes.Add(n);
            foreach (Node n in source)
            {
                LineConnector link = n as LineConnector;
                if (link == null || link.FromNode == null || link.ToNode == null) continue;
                if (!shapes.Contains(link.FromNode) || !shapes.Contains(link.ToNode) || hasParent.ContainsKey(link.ToNode)) continue;
                if (children[link.FromNode] == null) children[link.FromNode] = new ArrayList();
                ((ArrayList)children[link.FromNode]).Add(link.ToNode);
                hasParent[link.ToNode] = true;
            }
            float x = horizontalSpacing;
            Hashtable placed = new Hashtable();
            foreach (Node root in shapes)
            {
                if (hasParent.ContainsKey(root) || placed.ContainsKey(root)) continue;
                float width = Place(root, x, verticalSpacing / 2, children, placed);
                x += width + horizontalSpacing;
            }
            Model.OnChanged();
        }

        // Places the subtree with its left edge at x and its root's top at y; returns the subtree's width.
        private float Place(Node node, float x, float y, Hashtable children, Hashtable placed)
        {
            placed[node] = true;
            SizeF size = node.Size;
            float childrenWidth = 0;
            ArrayList kids = (ArrayList)children[node];
            if (kids != null)
            {
                float cx = x;
                foreach (Node kid in kids)
                {
                    if (placed.ContainsKey(kid)) continue;
                    float w = Place(kid, cx, y + size.Height + verticalSpacing, children, placed);
                    cx += w + horizontalSpacing;
                    childrenWidth += w + horizontalSpacing;
                }
                if (childrenWidth > 0) childrenWidth -= horizontalSpacing;
            }
            float width = Math.Max(size.Width, childrenWidth);
            node.PinPoint = new PointF(x + width / 2, y + size.Height / 2);
            return width;
        }
    }

    /// <summary>Asks for the printer page settings and the print zoom.</summary>
    public class PrintSetupDialog : Component
    {
        public PageSettings PageSettings { get; set; }
        public int PrintZoom { get; set; } = 100;

        public DialogResult ShowDialog()
        {
            using (PageSetupDialog dialog = new PageSetupDialog())
            {
                dialog.PageSettings = PageSettings ?? new PageSettings();
                DialogResult result = dialog.ShowDialog();
                if (result == DialogResult.OK) PageSettings = dialog.PageSettings;
                return result;
            }
        }
    }
}
