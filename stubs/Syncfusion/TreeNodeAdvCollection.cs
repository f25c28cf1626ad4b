// Stand-in for Syncfusion's TreeNodeAdvCollection: the child nodes of a node or of the tree, kept in
// the Windows Forms TreeNodeCollection underneath, typed as TreeNodeAdv.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Windows.Forms;

namespace Syncfusion.Windows.Forms.Tools
{
    public class TreeNodeAdvCollection : IEnumerable
    {
        private readonly TreeNodeCollection inner;
        private readonly TreeNodeAdv owner;

        internal TreeNodeAdvCollection(TreeNodeCollection inner, TreeNodeAdv owner)
        {
            this.inner = inner;
            this.owner = owner;
        }

        public int Count { get { return inner.Count; } }

        public TreeNodeAdv this[int index] { get { return (TreeNodeAdv)inner[index]; } }

        public int Add(TreeNodeAdv node)
        {
            int index = inner.Add(node);
            Added(node);
            return index;
        }

        public void AddRange(TreeNodeAdv[] nodes)
        {
            foreach (TreeNodeAdv node in nodes) Add(node);
        }

        public void Insert(int index, TreeNodeAdv node)
        {
            inner.Insert(index, node);
            Added(node);
        }

        public void Remove(TreeNodeAdv node)
        {
            if (inner.Contains(node)) node.Remove();
        }

        public void RemoveAt(int index) { Remove(this[index]); }

        public void Clear()
        {
            while (inner.Count > 0) Remove(this[inner.Count - 1]);
        }

        public bool Contains(TreeNodeAdv node) { return inner.Contains(node); }

        public int IndexOf(TreeNodeAdv node) { return inner.IndexOf(node); }

        /// <summary>Sorts the nodes by their text.</summary>
        public void Sort() { Sort(SortOrder.Ascending); }

        public void Sort(SortOrder order)
        {
            if (order == SortOrder.None || inner.Count < 2) return;
            List<TreeNodeAdv> list = new List<TreeNodeAdv>();
            foreach (TreeNodeAdv node in inner) list.Add(node);
            List<TreeNodeAdv> sorted = new List<TreeNodeAdv>(list);
            sorted.Sort((a, b) => string.Compare(a.Text, b.Text, StringComparison.CurrentCulture));
            if (order == SortOrder.Descending) sorted.Reverse();
            TreeView tree = list[0].TreeView;
            TreeNode selected = tree != null ? tree.SelectedNode : null;
            foreach (TreeNodeAdv node in list) inner.Remove(node);
            foreach (TreeNodeAdv node in sorted) inner.Add(node);
            if (selected != null && tree.SelectedNode != selected) tree.SelectedNode = selected;
        }

        public TreeNodeAdv[] ToArray()
        {
            TreeNodeAdv[] array = new TreeNodeAdv[inner.Count];
            inner.CopyTo(array, 0);
            return array;
        }

        public IEnumerator GetEnumerator() { return inner.GetEnumerator(); }

        private void Added(TreeNodeAdv node)
        {
            node.UpdateImage();
            if (owner != null) owner.UpdateImage();
            if (node.TreeView != null) node.TreeView.NoteAdded(node);
        }
    }
}
