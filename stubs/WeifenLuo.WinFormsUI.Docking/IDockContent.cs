// Stand-in for the DockPanelSuite docking library: what every dockable content offers.
using System.Drawing;
using System.Windows.Forms;

namespace WeifenLuo.WinFormsUI.Docking
{
    public interface IDockContent
    {
        DockContentHandler DockHandler { get; }
    }

    /// <summary>The docking side of a content: reached through IDockContent.DockHandler.</summary>
    public class DockContentHandler
    {
        private readonly DockContent content;

        internal DockContentHandler(DockContent content) { this.content = content; }

        public Form Form { get { return content; } }
        public IDockContent Content { get { return content; } }
        public Icon Icon { get { return content.Icon; } }
        public DockPanel DockPanel { get { return content.DockPanel; } }
        public DockPane Pane { get { return content.Pane; } }
        public DockState DockState { get { return content.DockState; } set { content.DockState = value; } }

        /// <summary>Closes the content (or hides it when it is set to hide on close).</summary>
        public void Close() { content.Close(); }
    }
}
