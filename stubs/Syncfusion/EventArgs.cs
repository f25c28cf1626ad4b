// Stand-in for Syncfusion's tree event arguments: what a node paint handler and a context-menu
// handler read and set.
using System;
using System.ComponentModel;
using System.Drawing;
using Syncfusion.Drawing;

namespace Syncfusion.Windows.Forms
{
    public delegate void ShowContextMenuEventHandler(object sender, ShowContextMenuEventArgs e);

    /// <summary>Raised on a right click over a tree without a ContextMenuStrip; Cancel stops any menu.</summary>
    public class ShowContextMenuEventArgs : CancelEventArgs
    {
        public ShowContextMenuEventArgs(Point location) { Location = location; }

        public Point Location { get; private set; }
    }

    public enum AccelerateScrollingBehavior { None, Immediate, Delayed }
}

namespace Syncfusion.Windows.Forms.Tools
{
    /// <summary>Before a node's text is drawn: a handler may change the text colour.</summary>
    public class TreeNodeAdvPaintEventArgs : EventArgs
    {
        public TreeNodeAdvPaintEventArgs(TreeNodeAdv node, Graphics graphics, Rectangle bounds, bool selected, Color foreColor)
        {
            Node = node; Graphics = graphics; Bounds = bounds; Selected = selected; ForeColor = foreColor;
        }

        public TreeNodeAdv Node { get; private set; }
        public Graphics Graphics { get; private set; }
        public Rectangle Bounds { get; private set; }
        public bool Selected { get; private set; }
        public Color ForeColor { get; set; }
    }

    /// <summary>Before a node's background is drawn: a handler may set the brush to fill it with.</summary>
    public class TreeNodeAdvPaintBackgroundEventArgs : EventArgs
    {
        public TreeNodeAdvPaintBackgroundEventArgs(TreeNodeAdv node, Graphics graphics, Rectangle bounds, bool selected, BrushInfo brushInfo)
        {
            Node = node; Graphics = graphics; Bounds = bounds; Selected = selected; BrushInfo = brushInfo;
        }

        public TreeNodeAdv Node { get; private set; }
        public Graphics Graphics { get; private set; }
        public Rectangle Bounds { get; private set; }
        public bool Selected { get; private set; }
        public BrushInfo BrushInfo { get; set; }
    }
}
