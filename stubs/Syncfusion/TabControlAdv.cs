// Stand-in for Syncfusion's TabControlAdv and TabPageAdv: the Windows Forms TabControl and TabPage,
// keeping the styling values the designers set. A page's Image is shown through the control's
// ImageList when the page is added.
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Syncfusion.Windows.Forms.Tools
{
    public class TabControlAdv : TabControl, ISupportInitialize
    {
        public Color FixedSingleBorderColor { get; set; }

        public void BeginInit() { }
        public void EndInit() { }

        protected override void OnControlAdded(ControlEventArgs e)
        {
            base.OnControlAdded(e);
            TabPageAdv page = e.Control as TabPageAdv;
            if (page != null && page.Image != null && page.ImageIndex < 0)
            {
                if (ImageList == null) ImageList = new ImageList();
                ImageList.Images.Add(page.Image);
                page.ImageIndex = ImageList.Images.Count - 1;
            }
        }
    }

    public class TabPageAdv : TabPage
    {
        public bool ThemesEnabled { get; set; }
        public Font TabFont { get; set; }
        public Color TabForeColor { get; set; }
        public Image Image { get; set; }
    }
}
