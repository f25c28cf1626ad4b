// Stand-in for Syncfusion's TreeViewAdv: a Windows Forms TreeView holding TreeNodeAdv nodes. It draws
// each node's text itself (background, left images, text colour, greyed disabled nodes) and raises
// the paint events the code hooks; it keeps the checked nodes in the order they were checked; and it
// raises AfterSelect and ShowContextMenu as plain events. Check boxes show while ShowCheckBoxes is set
// and some node wants one (the Windows Forms tree shows them on all nodes or none).
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using Syncfusion.Drawing;

namespace Syncfusion.Windows.Forms.Tools
{
    public delegate void TreeNodeAdvPaintEventHandler(object sender, TreeNodeAdvPaintEventArgs e);
    public delegate void TreeNodeAdvPaintBackgroundEventHandler(object sender, TreeNodeAdvPaintBackgroundEventArgs e);

    public class TreeViewAdv : TreeView, ISupportInitialize
    {
        private readonly TreeNodeAdvCollection nodes;
        private readonly TreeNodeAdv root = new TreeNodeAdv();
        private readonly CheckedNodeCollection checkedNodes;
        private readonly StyleNamePairCollection baseStylePairs = new StyleNamePairCollection();
        private readonly Label helpTextControl = new Label();
        private readonly Label toolTipControl = new Label();
        private ImageList leftImageList;
        private ImageList rightImageList;
        private ImageList nodeStateImageList;
        private ImageList stateImageList;
        private bool showCheckBoxes;
        private bool ownerDrawNodes;
        private bool ownerDrawNodesBackground;

        public TreeViewAdv()
        {
            nodes = new TreeNodeAdvCollection(base.Nodes, null);
            root.rootOf = this;
            checkedNodes = new CheckedNodeCollection(this);
            DrawMode = TreeViewDrawMode.OwnerDrawText;
            HideSelection = false;
        }

        private EventHandler afterSelect;

        /// <summary>Raised after the selected node changed (a plain EventHandler, unlike TreeView's).</summary>
        public new event EventHandler AfterSelect
        {
            add { afterSelect += value; }
            remove { afterSelect -= value; }
        }

        public event TreeNodeAdvPaintEventHandler BeforeNodePaint;
        public event TreeNodeAdvPaintBackgroundEventHandler NodeBackgroundPaint;
        public event ShowContextMenuEventHandler ShowContextMenu;

        public new TreeNodeAdvCollection Nodes { get { return nodes; } }

        /// <summary>An invisible node whose children are the tree's top-level nodes.</summary>
        public TreeNodeAdv Root { get { return root; } }

        public new TreeNodeAdv SelectedNode
        {
            get { return base.SelectedNode as TreeNodeAdv; }
            set { base.SelectedNode = value; }
        }

        /// <summary>The checked nodes in the order they were checked; Clear unchecks them all.</summary>
        public CheckedNodeCollection CheckedNodes { get { return checkedNodes; } }

        public StyleNamePairCollection BaseStylePairs { get { return baseStylePairs; } }
        public Label HelpTextControl { get { return helpTextControl; } }
        public Label ToolTipControl { get { return toolTipControl; } }
        /// <summary>Raise BeforeNodePaint for each node drawn.</summary>
        public bool OwnerDrawNodes { get { return ownerDrawNodes; } set { ownerDrawNodes = value; Invalidate(); } }
        /// <summary>Raise NodeBackgroundPaint for each node drawn.</summary>
        public bool OwnerDrawNodesBackground { get { return ownerDrawNodesBackground; } set { ownerDrawNodesBackground = value; Invalidate(); } }

        /// <summary>Shows check boxes on the nodes whose ShowCheckBox is set.</summary>
        public bool ShowCheckBoxes
        {
            get { return showCheckBoxes; }
            set { showCheckBoxes = value; UpdateCheckBoxes(); }
        }

        internal void UpdateCheckBoxes()
        {
            bool show = showCheckBoxes && AnyShowsCheckBox(base.Nodes);
            if (CheckBoxes != show) CheckBoxes = show;
        }

        private static bool AnyShowsCheckBox(TreeNodeCollection collection)
        {
            foreach (TreeNode node in collection)
            {
                TreeNodeAdv adv = node as TreeNodeAdv;
                if ((adv == null || adv.ShowCheckBox) || AnyShowsCheckBox(node.Nodes)) return true;
            }
            return false;
        }

        /// <summary>Images drawn left of a node's text (TreeNodeAdv.LeftImageIndices).</summary>
        public ImageList LeftImageList { get { return leftImageList; } set { leftImageList = value; Invalidate(); } }
        public ImageList RightImageList { get { return rightImageList; } set { rightImageList = value; } }

        /// <summary>Images for the open/closed/leaf state of the nodes (TreeNodeAdv.*ImgIndex).</summary>
        public ImageList NodeStateImageList
        {
            get { return nodeStateImageList; }
            set { nodeStateImageList = value; ImageList = value; }
        }

        public new ImageList StateImageList { get { return stateImageList; } set { stateImageList = value; } }

        internal TreeNodeAdv DragHighlightNode { get; set; }

        public void BeginInit() { }
        public void EndInit() { }

        /// <summary>Scrolls the tree so that the node is visible, expanding its parents.</summary>
        public void EnsureVisible(TreeNodeAdv node) { if (node != null) node.BringIntoView(); }

        /// <summary>The node at a point in client coordinates, or Nothing.</summary>
        public TreeNodeAdv PointToNode(Point point) { return GetNodeAt(point) as TreeNodeAdv; }

        public TreeNodeAdv GetNodeAtPoint(Point point) { return GetNodeAt(point) as TreeNodeAdv; }

        internal void NoteChecked(TreeNodeAdv node)
        {
            if (node.Checked) checkedNodes.Note(node);
            else checkedNodes.Forget(node);
            Invalidate();
        }

        internal void NoteAdded(TreeNodeAdv node)
        {
            if (showCheckBoxes && node.ShowCheckBox && !CheckBoxes) CheckBoxes = true;
            if (node.Checked) checkedNodes.Note(node);
            foreach (TreeNodeAdv child in node.Nodes) NoteAdded(child);
        }

        internal void NoteRemoved(TreeNodeAdv node)
        {
            checkedNodes.Forget(node);
            foreach (TreeNodeAdv child in node.Nodes) NoteRemoved(child);
        }

        protected override void OnAfterSelect(TreeViewEventArgs e)
        {
            base.OnAfterSelect(e);
            EventHandler h = afterSelect;
            if (h != null) h(this, e);
        }

        protected override void OnItemDrag(ItemDragEventArgs e)
        {
            // The dragged node becomes the selected one, and is handed on as an array of the dragged nodes.
            TreeNodeAdv node = e.Item as TreeNodeAdv;
            if (node != null && base.SelectedNode != node) base.SelectedNode = node;
            base.OnItemDrag(node != null ? new ItemDragEventArgs(e.Button, new TreeNodeAdv[] { node }) : e);
        }

        protected override void OnAfterCheck(TreeViewEventArgs e)
        {
            base.OnAfterCheck(e);
            TreeNodeAdv node = e.Node as TreeNodeAdv;
            if (node != null) NoteChecked(node);
        }

        protected override void OnBeforeCheck(TreeViewCancelEventArgs e)
        {
            // A node that hides its check box or is disabled cannot be checked by a click.
            TreeNodeAdv node = e.Node as TreeNodeAdv;
            if (node != null && e.Action != TreeViewAction.Unknown && (!node.ShowCheckBox || !node.Enabled)) e.Cancel = true;
            base.OnBeforeCheck(e);
        }

        protected override void OnAfterExpand(TreeViewEventArgs e)
        {
            TreeNodeAdv node = e.Node as TreeNodeAdv;
            if (node != null) node.UpdateImage();
            base.OnAfterExpand(e);
        }

        protected override void OnAfterCollapse(TreeViewEventArgs e)
        {
            TreeNodeAdv node = e.Node as TreeNodeAdv;
            if (node != null) node.UpdateImage();
            base.OnAfterCollapse(e);
        }

        protected override void OnMouseUp(MouseEventArgs e)
        {
            base.OnMouseUp(e);
            if (e.Button == MouseButtons.Right && ContextMenuStrip == null)
            {
                ShowContextMenuEventArgs args = new ShowContextMenuEventArgs(e.Location);
                ShowContextMenuEventHandler h = ShowContextMenu;
                if (h != null) h(this, args);
            }
        }

        // A right click over the tree raises ShowContextMenu; it does not go on to the menu of the form behind it.
        protected override void WndProc(ref Message m)
        {
            if (m.Msg == 0x007B && ContextMenuStrip == null) return;
            base.WndProc(ref m);
        }

        /// <summary>Draws what a node shows besides its text (the multi-column tree's other columns).</summary>
        internal virtual void DrawNodeExtras(Graphics g, TreeNodeAdv node, Rectangle textBounds, Color foreColor) { }

        protected override void OnDrawNode(DrawTreeNodeEventArgs e)
        {
            TreeNodeAdv node = e.Node as TreeNodeAdv;
            if (node == null || e.Bounds.IsEmpty) { e.DrawDefault = true; base.OnDrawNode(e); return; }
            Graphics g = e.Graphics;
            bool selected = (e.State & TreeNodeStates.Selected) != 0;
            Rectangle bounds = e.Bounds;

            // Left images first, then the text after them.
            int x = bounds.Left;
            int[] left = node.LeftImageIndices;
            if (left != null && leftImageList != null)
            {
                foreach (int index in left)
                {
                    if (index < 0 || index >= leftImageList.Images.Count) continue;
                    Size size = leftImageList.ImageSize;
                    g.DrawImage(leftImageList.Images[index], x, bounds.Top + (bounds.Height - size.Height) / 2, size.Width, size.Height);
                    x += size.Width + 1;
                }
            }
            Font font = node.NodeFont ?? Font;
            Size textSize = TextRenderer.MeasureText(g, node.Text, font);
            Rectangle textBounds = new Rectangle(x, bounds.Top, Math.Max(textSize.Width + 2, bounds.Right - x), bounds.Height);
            textBounds.Width = textSize.Width + 2;

            BrushInfo background = null;
            if (!node.BackColor.IsEmpty) background = new BrushInfo(node.BackColor);
            TreeNodeAdvPaintBackgroundEventHandler backgroundPaint = NodeBackgroundPaint;
            if (backgroundPaint != null && OwnerDrawNodesBackground)
            {
                TreeNodeAdvPaintBackgroundEventArgs args = new TreeNodeAdvPaintBackgroundEventArgs(node, g, textBounds, selected, background);
                backgroundPaint(this, args);
                background = args.BrushInfo;
            }
            Color foreColor = node.Enabled ? node.TextColor : SystemColors.GrayText;
            TreeNodeAdvPaintEventHandler beforePaint = BeforeNodePaint;
            if (beforePaint != null && OwnerDrawNodes)
            {
                TreeNodeAdvPaintEventArgs args = new TreeNodeAdvPaintEventArgs(node, g, textBounds, selected, foreColor);
                beforePaint(this, args);
                if (!args.ForeColor.IsEmpty) foreColor = args.ForeColor;
            }
            if (selected)
            {
                g.FillRectangle(Focused ? SystemBrushes.Highlight : SystemBrushes.ControlLight, textBounds);
                if (!Focused && background != null) background.Fill(g, textBounds);
                if (Focused) foreColor = SystemColors.HighlightText;
            }
            else if (background != null) background.Fill(g, textBounds);
            TextRenderer.DrawText(g, node.Text, font, textBounds, foreColor, TextFormatFlags.VerticalCenter | TextFormatFlags.Left | TextFormatFlags.NoPrefix);
            if (node == DragHighlightNode)
                using (Pen pen = new Pen(SystemColors.Highlight, 2)) g.DrawRectangle(pen, textBounds.X + 1, textBounds.Y + 1, textBounds.Width - 2, textBounds.Height - 2);
            DrawNodeExtras(g, node, textBounds, node.Enabled ? node.TextColor : SystemColors.GrayText);
            base.OnDrawNode(e);
        }
    }

    /// <summary>The checked nodes of a TreeViewAdv, in the order they were checked.</summary>
    public class CheckedNodeCollection : IEnumerable
    {
        private readonly List<TreeNodeAdv> list = new List<TreeNodeAdv>();
        private readonly TreeViewAdv tree;

        internal CheckedNodeCollection(TreeViewAdv tree) { this.tree = tree; }

        public int Count { get { return list.Count; } }

        public TreeNodeAdv this[int index] { get { return list[index]; } }

        /// <summary>Unchecks every checked node.</summary>
        public void Clear()
        {
            foreach (TreeNodeAdv node in list.ToArray()) node.Checked = false;
            list.Clear();
            tree.Invalidate();
        }

        internal void Note(TreeNodeAdv node) { if (!list.Contains(node)) list.Add(node); }

        internal void Forget(TreeNodeAdv node) { list.Remove(node); }

        public IEnumerator GetEnumerator() { return list.GetEnumerator(); }
    }
}
