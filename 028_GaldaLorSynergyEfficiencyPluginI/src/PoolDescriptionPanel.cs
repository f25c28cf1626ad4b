/*
 * Shown in Pools & Sites while no site, pool or media is selected: says what the tree holds.
 */
using System.Windows.Forms;

namespace GaldaLor.Synergy.EfficiencyPlugin.Interface
{
    public class PoolDescriptionPanel : UserControl
    {
        public PoolDescriptionPanel()
        {
            Controls.Add(new Label
            {
                Dock = DockStyle.Fill,
                Padding = new Padding(12),
                Text = "The storage each site and pool needs now, in TiB, computed from the use cases. " +
                       "Select the root for the hardware at the end of year 3, or a medium for its growth over four years."
            });
        }
    }
}
