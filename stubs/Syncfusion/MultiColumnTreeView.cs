// Stand-in for Syncfusion's MultiColumnTreeView: the TreeViewAdv stand-in whose nodes carry sub-items,
// each drawn in the row of its node in the column of the same position (column 0 is the node's text).
using System.Collections;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using Syncfusion.Drawing;

namespace Syncfusion.Windows.Forms.Tools.MultiColumnTreeView
{
    public class MultiColumnTreeView : TreeViewAdv
    {
        private readonly TreeColumnAdvCollection columns = new TreeColumnAdvCollection();

        public MultiColumnTreeView() { columns.Changed += Invalidate; }

        public TreeColumnAdvCollection Columns { get { return columns; } }
        /// <summary>
        /// ColumnsHeaderBackground, AccelerateScrolling and AutoAdjustMultiLineHeight are only
        /// stored in this stub. It draws no column header row and changes neither scrolling nor row
        /// height, unlike Syncfusion's control, which paints a header above the rows from the
        /// columns.
        /// </summary>
        public BrushInfo ColumnsHeaderBackground { get; set; }
        public AccelerateScrollingBehavior AccelerateScrolling { get; set; }
        public bool AutoAdjustMultiLineHeight { get; set; }

        public new TreeNodeAdv SelectedNode
        {
            get { return base.SelectedNode as TreeNodeAdv; }
            set { base.SelectedNode = value; }
        }

        internal override void DrawNodeExtras(Graphics g, Tools.TreeNodeAdv node, Rectangle textBounds, Color foreColor)
        {
            TreeNodeAdv multi = node as TreeNodeAdv;
            if (multi == null || columns.Count < 2) return;
            int x = columns[0].Width;
            for (int i = 1; i < columns.Count && i < multi.SubItems.Length; i++)
            {
                TreeColumnAdv column = columns[i];
                TreeNodeAdvSubItem item = multi.SubItems[i];
                Rectangle cell = new Rectangle(x + 2, textBounds.Top, column.Width - 4, textBounds.Height);
                x += column.Width;
                if (item == null || string.IsNullOrEmpty(item.Text)) continue;
                using (StringFormat format = new StringFormat { Alignment = item.Alignment, LineAlignment = StringAlignment.Center, Trimming = StringTrimming.EllipsisCharacter })
                using (SolidBrush brush = new SolidBrush(foreColor))
                    g.DrawString(item.Text, column.Font ?? Font, brush, cell, format);
            }
        }
    }

    public class TreeNodeAdv : Tools.TreeNodeAdv
    {
        public TreeNodeAdv() { SubItems = new TreeNodeAdvSubItem[0]; }

        public TreeNodeAdv(TreeNodeAdvSubItem[] subItems)
        {
            SubItems = subItems ?? new TreeNodeAdvSubItem[0];
            if (SubItems.Length > 0 && SubItems[0] != null) Text = SubItems[0].Text;
        }

        /// <summary>One entry per column: entry 0 goes with the node's text, the others with the further columns.</summary>
        public TreeNodeAdvSubItem[] SubItems { get; private set; }
    }

    public class TreeNodeAdvSubItem
    {
        public string Text { get; set; }
        public StringAlignment Alignment { get; set; }
    }

    public class TreeColumnAdv
    {
        private int width = 100;

        public string Text { get; set; }
        public Font Font { get; set; }
        public bool Highlighted { get; set; }
        public int Width { get { return width; } set { width = value; } }
    }

    public class TreeColumnAdvCollection : IEnumerable
    {
        private readonly List<TreeColumnAdv> list = new List<TreeColumnAdv>();

        internal event MethodInvoker Changed;

        public int Count { get { return list.Count; } }
        public TreeColumnAdv this[int index] { get { return list[index]; } }
        public void Add(TreeColumnAdv column) { list.Add(column); Raise(); }
        public void AddRange(TreeColumnAdv[] columns) { list.AddRange(columns); Raise(); }
        public IEnumerator GetEnumerator() { return list.GetEnumerator(); }

        private void Raise() { if (Changed != null) Changed(); }
    }

    public class TreeNodeAdvStyleInfo : Tools.TreeNodeAdvStyleInfo { }

    /// <summary>
    /// This class and the column style class below declare no members in this stub, unlike
    /// Syncfusion's style info types, which carry appearance settings.
    /// </summary>
    public class TreeNodeAdvSubItemStyleInfo { }

    public class TreeColumnAdvStyleInfo { }

    public class StyleNamePair : Tools.StyleNamePair
    {
        public StyleNamePair(string name, object style) : base(name, style) { }
    }
}
