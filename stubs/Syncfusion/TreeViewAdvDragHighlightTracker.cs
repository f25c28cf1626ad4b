// Stand-in for Syncfusion's TreeViewAdvDragHighlightTracker: marks the node a drag is over by drawing
// a frame around it, until the mark is cleared or moved to another node.
using System.Drawing;
using System.Windows.Forms;

namespace Syncfusion.Windows.Forms.Tools
{
    public class TreeViewAdvDragHighlightTracker
    {
        private TreeViewAdv tree;
        private TreeNodeAdv node;

        /// <summary>The tree may be Nothing; the tree of the highlighted node is used then.</summary>
        public TreeViewAdvDragHighlightTracker(TreeViewAdv tree) { this.tree = tree; }

        public TreeNodeAdv HighlightNode { get { return node; } }

        public void SetHighlightNode(TreeNodeAdv highlightNode, Point point)
        {
            if (highlightNode == node) return;
            ClearHighlightNode();
            node = highlightNode;
            if (node == null) return;
            if (node.TreeView != null) tree = node.TreeView;
            if (tree != null) { tree.DragHighlightNode = node; tree.Invalidate(); }
        }

        public void ClearHighlightNode()
        {
            if (node == null) return;
            node = null;
            if (tree != null) { tree.DragHighlightNode = null; tree.Invalidate(); }
        }
    }
}
