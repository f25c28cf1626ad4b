// Stand-in for the DockPanelSuite docking library: the enums the code sets and tests.
using System;

namespace WeifenLuo.WinFormsUI.Docking
{
    /// <summary>Where a content is shown. Hidden keeps it alive without a place; Unknown means never placed.</summary>
    public enum DockState { Unknown = 0, Float, DockTopAutoHide, DockLeftAutoHide, DockBottomAutoHide, DockRightAutoHide, Document, DockTop, DockLeft, DockBottom, DockRight, Hidden }

    /// <summary>The places a content allows.</summary>
    [Flags]
    public enum DockAreas { Float = 1, DockLeft = 2, DockRight = 4, DockTop = 8, DockBottom = 16, Document = 32 }

    /// <summary>How the panel shows documents: SystemMdi leaves them to the Form's own MDI, the others as tabs.</summary>
    public enum DocumentStyle { DockingMdi, DockingWindow, DockingSdi, SystemMdi }

    /// <summary>Side of a reference pane a new pane goes to.</summary>
    public enum DockAlignment { Left, Right, Top, Bottom }
}
