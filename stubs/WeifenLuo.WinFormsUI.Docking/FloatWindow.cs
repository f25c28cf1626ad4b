// Stand-in for the DockPanelSuite docking library: the window a floating pane lives in.
using System.Drawing;
using System.Windows.Forms;

namespace WeifenLuo.WinFormsUI.Docking
{
    public class FloatWindow : Form
    {
        public FloatWindow(DockPanel dockPanel)
        {
            DockPanel = dockPanel;
            FormBorderStyle = FormBorderStyle.SizableToolWindow;
            ShowInTaskbar = false;
            StartPosition = FormStartPosition.Manual;
            Size = new Size(300, 400);
            if (dockPanel != null && dockPanel.FindForm() != null) Owner = dockPanel.FindForm();
        }

        public DockPanel DockPanel { get; private set; }

        internal DockPane Pane { get; set; }

        internal void BeginInvokeClose()
        {
            if (IsHandleCreated) BeginInvoke(new MethodInvoker(() => { if (!IsDisposed) Close(); }));
            else Dispose();
        }

        protected override void OnFormClosing(FormClosingEventArgs e)
        {
            // Closing the window closes its contents; one that only hides keeps the window open.
            if (Pane != null && e.CloseReason == CloseReason.UserClosing)
            {
                foreach (DockContent content in Pane.Contents.ToArray()) content.Close();
                if (Pane != null && Pane.Contents.Count > 0) e.Cancel = true;
            }
            base.OnFormClosing(e);
        }
    }
}
