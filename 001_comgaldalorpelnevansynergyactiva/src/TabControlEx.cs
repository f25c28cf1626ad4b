using System.Drawing;
using System.Windows.Forms;

namespace com.galdalor.pelnevan.synergy.activationCleanupTool
{
    /// <summary>
    /// A TabControl whose tab strip can be hidden, so a wizard moves between its pages by code only.
    /// </summary>
    public class TabControlEx : TabControl
    {
        public bool ShowTabs { get; set; } = true;

        public string[] TabLabels { get; set; }

        public override Rectangle DisplayRectangle
        {
            get { return ShowTabs ? base.DisplayRectangle : ClientRectangle; }
        }
    }
}
