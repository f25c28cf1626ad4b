// Stand-in for the DockPanelSuite docking library: the control of the main window that holds the
// panes. Documents share one tabbed pane filling the middle; each side has one pane of its own with a
// splitter, sized by the Dock*Portion values (a fraction of the panel when below 1, pixels otherwise).
using System;
using System.Collections.Generic;
using System.Windows.Forms;

namespace WeifenLuo.WinFormsUI.Docking
{
    public class DockPanel : Panel
    {
        private readonly DockPanelExtender extender = new DockPanelExtender();
        private readonly DockContentCollection contents = new DockContentCollection();
        private readonly List<DockPane> panes = new List<DockPane>();
        private readonly Dictionary<DockPane, Splitter> splitters = new Dictionary<DockPane, Splitter>();

        public DockPanel()
        {
            DockLeftPortion = DockRightPortion = DockTopPortion = DockBottomPortion = 0.25;
        }

        public DocumentStyle DocumentStyle { get; set; }
        public bool ShowDocumentIcon { get; set; }
        public IDockContent ActiveAutoHideContent { get; set; }
        public double DockLeftPortion { get; set; }
        public double DockRightPortion { get; set; }
        public double DockTopPortion { get; set; }
        public double DockBottomPortion { get; set; }
        public DockPanelExtender Extender { get { return extender; } }
        public DockContentCollection Contents { get { return contents; } }

        /// <summary>The pane holding the documents, Nothing while no document is shown.</summary>
        public DockPane ActiveDocumentPane { get { return PaneFor(DockState.Document); } }

        /// <summary>The contents close with the form holding the panel, as MDI children close with theirs.</summary>
        protected override void OnParentChanged(EventArgs e)
        {
            base.OnParentChanged(e);
            Form host = FindForm();
            if (host == null) return;
            host.FormClosing += (s, a) =>
            {
                foreach (DockContent c in contents.ToArray()) { var ca = new FormClosingEventArgs(CloseReason.MdiFormClosing, a.Cancel); c.RaiseFormClosing(ca); a.Cancel = ca.Cancel; }
            };
            host.FormClosed += (s, a) => { foreach (DockContent c in contents.ToArray()) c.RaiseFormClosed(new FormClosedEventArgs(CloseReason.MdiFormClosing)); };
        }

        internal void AddContent(DockContent content) { contents.Add(content); }

        internal void RemoveContent(DockContent content) { contents.Remove(content); }

        internal DockPane PaneFor(DockState state)
        {
            if (state == DockState.Float) return null;
            foreach (DockPane pane in panes) if (pane.DockState == state) return pane;
            return null;
        }

        /// <summary>Puts a content in the place of the state: the existing pane of it, or a new one from the factory.</summary>
        internal void Place(DockContent content, DockState state)
        {
            DockPane pane = PaneFor(state);
            if (pane != null) pane.AddContent(content);
            else extender.DockPaneFactory.CreateDockPane(content, state, true);
        }

        internal void AttachPane(DockPane pane)
        {
            panes.Add(pane);
            if (pane.FloatWindow != null) return;
            DockStyle side = SideOf(pane.DockState);
            pane.Dock = side;
            if (side == DockStyle.Fill)
            {
                Controls.Add(pane);
                pane.BringToFront();
                return;
            }
            bool across = side == DockStyle.Left || side == DockStyle.Right;
            double portion = side == DockStyle.Left ? DockLeftPortion : side == DockStyle.Right ? DockRightPortion
                : side == DockStyle.Top ? DockTopPortion : DockBottomPortion;
            int whole = across ? Width : Height;
            int size = (int)(portion < 1 ? portion * whole : portion);
            if (across) pane.Width = size; else pane.Height = size;
            Splitter splitter = new Splitter();
            splitter.Dock = side;
            splitters[pane] = splitter;
            // Docking lays out the last control first: the pane goes to the edge, its splitter beside it.
            Controls.Add(splitter);
            Controls.Add(pane);
            DockPane documents = PaneFor(DockState.Document);
            if (documents != null) documents.BringToFront();
        }

        internal void DetachPane(DockPane pane)
        {
            panes.Remove(pane);
            Splitter splitter;
            if (splitters.TryGetValue(pane, out splitter))
            {
                splitters.Remove(pane);
                Controls.Remove(splitter);
                splitter.Dispose();
            }
            if (pane.Parent == this) Controls.Remove(pane);
        }

        private static DockStyle SideOf(DockState state)
        {
            switch (state)
            {
                case DockState.DockLeft: case DockState.DockLeftAutoHide: return DockStyle.Left;
                case DockState.DockRight: case DockState.DockRightAutoHide: return DockStyle.Right;
                case DockState.DockTop: case DockState.DockTopAutoHide: return DockStyle.Top;
                case DockState.DockBottom: case DockState.DockBottomAutoHide: return DockStyle.Bottom;
                default: return DockStyle.Fill;
            }
        }
    }
}
