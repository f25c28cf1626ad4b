// Stand-in for the DockPanelSuite docking library: a Form that shows inside a DockPanel, as a
// document tab, in a side pane, or in a floating window, instead of as a window of its own.
using System;
using System.ComponentModel;
using System.Windows.Forms;

namespace WeifenLuo.WinFormsUI.Docking
{
    public class DockContent : Form, IDockContent
    {
        private readonly DockContentHandler handler;
        private DockState dockState = DockState.Unknown;
        private DockState lastShownState = DockState.Unknown;
        private string tabText;
        private string toolTipText;

        public DockContent()
        {
            handler = new DockContentHandler(this);
            DockAreas = DockAreas.Float | DockAreas.DockLeft | DockAreas.DockRight | DockAreas.DockTop | DockAreas.DockBottom | DockAreas.Document;
        }

        public event EventHandler DockStateChanged;

        [Browsable(false)]
        public DockContentHandler DockHandler { get { return handler; } }
        public DockAreas DockAreas { get; set; }
        public DockState ShowHint { get; set; }
        public bool HideOnClose { get; set; }
        public double AutoHidePortion { get; set; }
        public ContextMenuStrip TabPageContextMenuStrip { get; set; }
        public DockPanel DockPanel { get; private set; }
        public DockPane Pane { get; internal set; }
        public bool IsFloat { get { return dockState == DockState.Float; } }

        public string TabText
        {
            get { return string.IsNullOrEmpty(tabText) ? Text : tabText; }
            set { tabText = value; if (Pane != null) Pane.RefreshContent(this); }
        }

        public string ToolTipText
        {
            get { return toolTipText; }
            set { toolTipText = value; if (Pane != null) Pane.RefreshContent(this); }
        }

        /// <summary>Setting it moves a content that is in a panel to the place of the new state.</summary>
        public DockState DockState
        {
            get { return dockState; }
            set { SetDockState(value); }
        }

        public void Show(DockPanel dockPanel)
        {
            DockState state = ShowHint;
            if (state == DockState.Unknown || state == DockState.Hidden)
                state = (DockAreas & DockAreas.Document) != 0 ? DockState.Document : DockState.Float;
            Show(dockPanel, state);
        }

        public void Show(DockPanel dockPanel, DockState state)
        {
            if (DockPanel != dockPanel)
            {
                if (DockPanel != null) { SetDockState(DockState.Hidden); DockPanel.RemoveContent(this); }
                DockPanel = dockPanel;
                dockPanel.AddContent(this);
            }
            SetDockState(state);
            Activate();
        }

        /// <summary>In a panel: shows the content again where it was last; otherwise as a Form.</summary>
        public new void Show()
        {
            if (DockPanel == null) { base.Show(); return; }
            if (Pane == null) Show(DockPanel, lastShownState != DockState.Unknown ? lastShownState : ShowHint);
            else Activate();
        }

        /// <summary>In a panel: takes the content out of its pane, keeping it for a later Show.</summary>
        public new void Hide()
        {
            if (DockPanel == null) base.Hide();
            else SetDockState(DockState.Hidden);
        }

        public new void Activate()
        {
            if (Pane != null) Pane.Activate(this);
            else base.Activate();
        }

        internal void RaiseActivated() { OnActivated(EventArgs.Empty); }

        internal void RaiseDeactivate() { OnDeactivate(EventArgs.Empty); }
        internal void RaiseFormClosing(FormClosingEventArgs e) { OnFormClosing(e); }
        internal void RaiseFormClosed(FormClosedEventArgs e) { OnFormClosed(e); }

        private void SetDockState(DockState value)
        {
            if (value == dockState && (Pane != null || DockPanel == null)) return;
            if (Pane != null) Pane.RemoveContent(this);
            dockState = value;
            if (DockPanel != null)
            {
                if (value == DockState.Hidden || value == DockState.Unknown) Visible = false;
                else { lastShownState = value; DockPanel.Place(this, value); }
            }
            OnDockStateChanged(EventArgs.Empty);
        }

        protected virtual void OnDockStateChanged(EventArgs e)
        {
            EventHandler h = DockStateChanged;
            if (h != null) h(this, e);
        }

        protected override void OnFormClosing(FormClosingEventArgs e)
        {
            if (HideOnClose && DockPanel != null && e.CloseReason == CloseReason.UserClosing)
            {
                e.Cancel = true;
                Hide();
            }
            base.OnFormClosing(e);
        }

        protected override void OnFormClosed(FormClosedEventArgs e)
        {
            base.OnFormClosed(e);
            LeavePanel();
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing) LeavePanel();
            base.Dispose(disposing);
        }

        private void LeavePanel()
        {
            if (Pane != null) Pane.RemoveContent(this);
            if (DockPanel != null) { DockPanel.RemoveContent(this); DockPanel = null; }
        }
    }
}
