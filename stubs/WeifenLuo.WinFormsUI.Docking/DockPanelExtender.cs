// Stand-in for the DockPanelSuite docking library: the factory hook through which every pane is made.
using System.Drawing;

namespace WeifenLuo.WinFormsUI.Docking
{
    public class DockPanelExtender
    {
        public interface IDockPaneFactory
        {
            DockPane CreateDockPane(IDockContent content, DockState visibleState, bool show);
            DockPane CreateDockPane(IDockContent content, FloatWindow floatWindow, bool show);
            DockPane CreateDockPane(IDockContent content, DockPane previousPane, DockAlignment alignment, double proportion, bool show);
            DockPane CreateDockPane(IDockContent content, Rectangle floatWindowBounds, bool show);
        }

        private IDockPaneFactory dockPaneFactory = new DefaultDockPaneFactory();

        internal DockPanelExtender() { }

        /// <summary>Makes every new pane; a caller may wrap the one it finds here.</summary>
        public IDockPaneFactory DockPaneFactory
        {
            get { return dockPaneFactory; }
            set { dockPaneFactory = value ?? new DefaultDockPaneFactory(); }
        }

        private class DefaultDockPaneFactory : IDockPaneFactory
        {
            public DockPane CreateDockPane(IDockContent content, DockState visibleState, bool show)
            {
                return new DockPane(content, visibleState, null, show);
            }

            public DockPane CreateDockPane(IDockContent content, FloatWindow floatWindow, bool show)
            {
                return new DockPane(content, DockState.Float, floatWindow, show);
            }

            public DockPane CreateDockPane(IDockContent content, DockPane previousPane, DockAlignment alignment, double proportion, bool show)
            {
                // Panes of one side share the side's place, so the new pane takes the state of the one it sits beside.
                return new DockPane(content, previousPane.DockState, null, show);
            }

            public DockPane CreateDockPane(IDockContent content, Rectangle floatWindowBounds, bool show)
            {
                FloatWindow window = new FloatWindow(content.DockHandler.DockPanel);
                window.Bounds = floatWindowBounds;
                return new DockPane(content, DockState.Float, window, show);
            }
        }
    }
}
