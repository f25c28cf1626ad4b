/*
 * A TableLayoutPanel that paints double-buffered, added to its designer container.
 */
using System.ComponentModel;
using System.Windows.Forms;

namespace GaldaLor.Synergy.Wizard
{
    public class DoubleBufferedTableLayoutPanel : TableLayoutPanel
    {
        public DoubleBufferedTableLayoutPanel(IContainer container)
        {
            container.Add(this);
            DoubleBuffered = true;
        }
    }
}
