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
            if (page != null) page.ShowImage();
        }
    }

    public class TabPageAdv : TabPage
    {
        public bool ThemesEnabled { get; set; }
        public Font TabFont { get; set; }
        public Color TabForeColor { get; set; }
        private Image image;

        public Image Image
        {
            get { return image; }
            set { image = value; ShowImage(); }
        }

        /// <summary>Shows the Image on the tab through the owning control's ImageList.</summary>
        internal void ShowImage()
        {
            TabControl owner = Parent as TabControl;
            if (owner == null || image == null) return;
            if (owner.ImageList == null) owner.ImageList = new ImageList();
            owner.ImageList.Images.Add(image);
            ImageIndex = owner.ImageList.Images.Count - 1;
        }
    }
}
