// Stand-in for the DockPanelSuite docking library: a pane showing its contents as tabs. Document and
// side panes sit in the DockPanel; a floating pane sits in its own FloatWindow.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace WeifenLuo.WinFormsUI.Docking
{
    /// <summary>
    /// Shows each content as a page of a WinForms TabControl. Unlike DockPanelSuite, whose pane
    /// draws its own tab strip, this pane relies on the TabControl's own tabs and selection to
    /// track the active content.
    /// </summary>
    public class DockPane : UserControl
    {
        private readonly TabControl tabs = new TabControl();
        private readonly DockContentCollection contents = new DockContentCollection();
        private readonly ImageList icons = new ImageList();
        private DockContent activeContent;
        private ContextMenuStrip defaultTabMenu;

        public DockPane(IDockContent content, DockState visibleState, FloatWindow floatWindow, bool show)
        {
            DockState = visibleState;
            DockPanel = content.DockHandler.DockPanel;
            tabs.Dock = DockStyle.Fill;
            tabs.ImageList = icons;
            tabs.ShowToolTips = true;
            tabs.SelectedIndexChanged += (s, e) => OnTabChanged();
            tabs.MouseUp += OnTabMouseUp;
            Controls.Add(tabs);
            if (visibleState == DockState.Float)
            {
                FloatWindow = floatWindow ?? new FloatWindow(DockPanel);
                FloatWindow.Pane = this;
                FloatWindow.Text = content.DockHandler.Form.Text;
                Dock = DockStyle.Fill;
                FloatWindow.Controls.Add(this);
            }
            if (DockPanel != null) DockPanel.AttachPane(this);
            AddContent((DockContent)content);
            if (show && FloatWindow != null && !FloatWindow.Visible)
            {
                if (floatWindow == null && DockPanel != null && DockPanel.IsHandleCreated)
                    FloatWindow.Location = DockPanel.PointToScreen(new Point(40, 40));
                FloatWindow.Show();
            }
        }

        public DockState DockState { get; private set; }
        public DockPanel DockPanel { get; private set; }
        public FloatWindow FloatWindow { get; private set; }
        public DockContentCollection Contents { get { return contents; } }
        public IDockContent ActiveContent { get { return activeContent; } }

        internal void AddContent(DockContent content)
        {
            content.Pane = this;
            contents.Add(content);
            content.TopLevel = false;
            content.FormBorderStyle = FormBorderStyle.None;
            content.Dock = DockStyle.Fill;
            TabPage page = new TabPage(content.TabText);
            page.Tag = content;
            page.ToolTipText = content.ToolTipText;
            if (content.Icon != null && (DockPanel == null || DockPanel.ShowDocumentIcon || DockState != DockState.Document))
            {
                icons.Images.Add(content.Icon.ToBitmap());
                page.ImageIndex = icons.Images.Count - 1;
            }
            page.Controls.Add(content);
            tabs.TabPages.Add(page);
            tabs.SelectedTab = page; // page first, so under Mono the content gets its handle and Load before Shown
            content.Visible = true;
            Activate(content);
        }

        internal void RemoveContent(DockContent content)
        {
            TabPage page = PageOf(content);
            if (page != null)
            {
                page.Controls.Remove(content);
                tabs.TabPages.Remove(page);
                page.Dispose();
            }
            contents.Remove(content);
            if (content.Pane == this) content.Pane = null;
            if (activeContent == content) { activeContent = null; OnTabChanged(); }
            if (contents.Count == 0)
            {
                if (DockPanel != null) DockPanel.DetachPane(this);
                if (FloatWindow != null)
                {
                    FloatWindow.Pane = null;
                    FloatWindow.Hide();
                    FloatWindow.BeginInvokeClose();
                }
            }
        }

        internal void RefreshContent(DockContent content)
        {
            TabPage page = PageOf(content);
            if (page != null) { page.Text = content.TabText; page.ToolTipText = content.ToolTipText; }
            if (FloatWindow != null && content == activeContent) FloatWindow.Text = content.Text;
        }

        /// <summary>Brings the content's tab to the front and tells it that it is active.</summary>
        internal void Activate(DockContent content)
        {
            TabPage page = PageOf(content);
            if (page != null && tabs.SelectedTab != page) tabs.SelectedTab = page;
            else OnTabChanged();
            if (FloatWindow != null && FloatWindow.Visible) FloatWindow.Activate();
        }

        private TabPage PageOf(DockContent content)
        {
            foreach (TabPage page in tabs.TabPages) if (page.Tag == content) return page;
            return null;
        }

        private void OnTabChanged()
        {
            DockContent selected = tabs.SelectedTab == null ? null : (DockContent)tabs.SelectedTab.Tag;
            if (selected == activeContent) return;
            DockContent previous = activeContent;
            activeContent = selected;
            if (previous != null && !previous.IsDisposed) previous.RaiseDeactivate();
            if (selected != null)
            {
                if (FloatWindow != null) FloatWindow.Text = selected.Text;
                selected.RaiseActivated();
            }
        }

        private void OnTabMouseUp(object sender, MouseEventArgs e)
        {
            if (e.Button != MouseButtons.Right) return;
            for (int i = 0; i < tabs.TabCount; i++)
            {
                if (!tabs.GetTabRect(i).Contains(e.Location)) continue;
                DockContent content = (DockContent)tabs.TabPages[i].Tag;
                Activate(content);
                ContextMenuStrip menu = content.TabPageContextMenuStrip ?? DefaultTabMenu(content);
                menu.Show(tabs, e.Location);
                return;
            }
        }

        private ContextMenuStrip DefaultTabMenu(DockContent content)
        {
            if (defaultTabMenu == null) defaultTabMenu = new ContextMenuStrip();
            defaultTabMenu.Items.Clear();
            defaultTabMenu.Items.Add("&Close", null, (s, e) => content.Close());
            return defaultTabMenu;
        }
    }
}
