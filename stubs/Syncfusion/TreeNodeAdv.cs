// Stand-in for Syncfusion's TreeNodeAdv: a Windows Forms TreeNode with the extra members the code
// calls. The open/closed/leaf image indexes pick the node's image as it expands and collapses;
// TextColor and LeftImageIndices are drawn by the TreeViewAdv stand-in.
using System.Drawing;
using System.Windows.Forms;

namespace Syncfusion.Windows.Forms.Tools
{
    /// <summary>Where Move puts a node relative to the target node.</summary>
    public enum NodePositions { Before, After, Child }

    public class TreeNodeAdv : TreeNode
    {
        private TreeNodeAdvCollection nodes;
        private int openImgIndex = -1;
        private int closedImgIndex = -1;
        private int noChildrenImgIndex = -1;
        private bool showCheckBox = true;
        private bool enabled = true;
        private int[] leftImageIndices;
        // Set on the invisible node standing for the tree's top level (TreeViewAdv.Root).
        internal TreeViewAdv rootOf;

        public TreeNodeAdv() { }

        public TreeNodeAdv(string text) : base(text) { }

        public new TreeNodeAdvCollection Nodes
        {
            get
            {
                if (rootOf != null) return rootOf.Nodes;
                if (nodes == null) nodes = new TreeNodeAdvCollection(base.Nodes, this);
                return nodes;
            }
        }

        /// <summary>The parent node; Nothing for a top-level node.</summary>
        public new TreeNodeAdv Parent { get { return base.Parent as TreeNodeAdv; } }

        public new TreeViewAdv TreeView { get { return base.TreeView as TreeViewAdv; } }

        public new TreeNodeAdv NextNode { get { return rootOf != null ? null : base.NextNode as TreeNodeAdv; } }

        public new TreeNodeAdv PrevNode { get { return rootOf != null ? null : base.PrevNode as TreeNodeAdv; } }

        public new TreeNodeAdv FirstNode { get { return Nodes.Count > 0 ? Nodes[0] : null; } }

        public bool HasChildren { get { return Nodes.Count > 0; } }

        /// <summary>True when the given node is this node's parent, grandparent or further up.</summary>
        public bool IsParent(TreeNodeAdv node)
        {
            for (TreeNodeAdv up = Parent; up != null; up = up.Parent) if (up == node) return true;
            return false;
        }

        public new bool Checked
        {
            get { return base.Checked; }
            set
            {
                if (base.Checked == value) return;
                base.Checked = value;
                TreeViewAdv tree = TreeView;
                if (tree != null) tree.NoteChecked(this);
            }
        }

        /// <summary>The colour of the node's text; the tree's ForeColor until one is set.</summary>
        public Color TextColor
        {
            get
            {
                if (!ForeColor.IsEmpty) return ForeColor;
                return base.TreeView != null ? base.TreeView.ForeColor : SystemColors.WindowText;
            }
            set { ForeColor = value; }
        }

        /// <summary>Images drawn left of the node's text, indexes into the tree's LeftImageList.</summary>
        public int[] LeftImageIndices
        {
            get { return leftImageIndices; }
            set { leftImageIndices = value; Repaint(); }
        }

        public int OpenImgIndex { get { return openImgIndex; } set { openImgIndex = value; UpdateImage(); } }
        public int ClosedImgIndex { get { return closedImgIndex; } set { closedImgIndex = value; UpdateImage(); } }
        public int NoChildrenImgIndex { get { return noChildrenImgIndex; } set { noChildrenImgIndex = value; UpdateImage(); } }

        /// <summary>An image index the code may give the node for its expanded state; -1 when none.</summary>
        public int ExpandImageIndex { get; set; } = -1;

        /// <summary>Whether this node shows a check box when the tree shows them.</summary>
        public bool ShowCheckBox
        {
            get { return showCheckBox; }
            set { showCheckBox = value; if (TreeView != null) TreeView.UpdateCheckBoxes(); }
        }

        /// <summary>A disabled node is drawn greyed; the code decides what it may do with it.</summary>
        public bool Enabled
        {
            get { return enabled; }
            set { enabled = value; Repaint(); }
        }

        /// <summary>Takes the node out of its tree or parent node.</summary>
        public new void Remove()
        {
            TreeViewAdv tree = TreeView;
            if (tree != null) tree.NoteRemoved(this);
            TreeNodeAdv parent = Parent;
            base.Remove();
            if (parent != null) parent.UpdateImage();
        }

        public new void Expand() { base.Expand(); UpdateImage(); }

        public new void Collapse() { base.Collapse(); UpdateImage(); }

        /// <summary>Scrolls the tree so that the node is visible, expanding its parents.</summary>
        public void BringIntoView() { if (base.TreeView != null) EnsureVisible(); }

        /// <summary>Moves this node before or after the target node (or to the end of its children).</summary>
        public void Move(TreeNodeAdv target, NodePositions position)
        {
            if (target == null || target == this) return;
            TreeViewAdv tree = TreeView;
            bool selected = tree != null && tree.SelectedNode == this;
            Remove();
            if (position == NodePositions.Child)
                target.Nodes.Add(this);
            else
            {
                TreeNodeAdvCollection siblings = target.Parent != null ? target.Parent.Nodes : target.TreeView.Nodes;
                int index = target.Index + (position == NodePositions.After ? 1 : 0);
                siblings.Insert(index, this);
            }
            if (selected) tree.SelectedNode = this;
        }

        /// <summary>Picks the image for the node's state: leaf, expanded or collapsed.</summary>
        internal void UpdateImage()
        {
            int index = base.Nodes.Count == 0 ? noChildrenImgIndex : IsExpanded ? openImgIndex : closedImgIndex;
            if (index < 0) index = closedImgIndex;
            if (index < 0) return;
            if (ImageIndex != index) ImageIndex = index;
            if (SelectedImageIndex != index) SelectedImageIndex = index;
        }

        private void Repaint()
        {
            if (base.TreeView != null) base.TreeView.Invalidate();
        }
    }
}
